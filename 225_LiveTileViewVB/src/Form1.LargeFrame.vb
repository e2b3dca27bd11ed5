Option Strict Off

Imports Infragistics.Win.UltraWinLiveTileView

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Adds one large frame to _tileView and fills it with the layout named by template. The frame
    ''' is added before the name is matched, so every call grows LargeFrames by one, whatever the
    ''' name.
    ''' </summary>
    Public Sub AddLargeFrame(ByVal template As String)
        ' The frame is added first. If a later bitmap load throws, or the name matches no case,
        ' this frame stays in LargeFrames without the Content this method would have given it.
        Dim f As LiveTileFrameLarge = _tileView.LargeFrames.Add()

        With New TileLargeImage()
            .Image.Scaling = ImageScaling.Default
        End With

        Dim w As String = template
        ' Each case builds a new content object and assigns it to f.Content as its last step. No
        ' content object is shared between frames or between calls.
        Select Case w
            ' "Block" is a second name for the same layout as "BlockAndText01". This layout gets
            ' no images here.
            Case "BlockAndText01", "Block"
                f.Content = New TileLargeBlockAndText01

            ' The image paths are relative, so they resolve against the process working directory,
            ' not the folder of the executable. If the program starts from another folder, every
            ' image case throws before Content is set.
            Case "BlockAndText02"
                ' The large image set is one base size times each scale factor: 310 at 100%, 310 x
                ' 1.4 = 434, 310 x 1.8 = 558 and 310 x 0.8 = 248. A replacement image for this
                ' slot needs all four sizes to keep that pattern.
                Dim tileImage As New TileLargeBlockAndText02

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls

                'Handle case where tiles are all equally at 100% scale
                tileImage.Image.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                'Scale 140 %
                tileImage.Image.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                'Scale 180 %
                tileImage.Image.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                'Scale 80 %
                tileImage.Image.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                ' Content is assigned only after all five bitmaps have loaded. A missing or
                ' unreadable file throws before this line, so f is left without this content.
                f.Content = tileImage

            ' Uses the same five files as BlockAndText02. AllResolutions and Scale100Percent load
            ' the same 310 pixel file, so the two must be changed together.
            Case "Image"
                ' A Bitmap created from a file keeps that file open for as long as the Bitmap
                ' lives. While these tiles exist, the image files cannot be replaced on disk.
                Dim tileImage As New TileLargeImage

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls

                'Handle case where tiles are all equally at 100% scale
                tileImage.Image.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                'Scale 140 %
                tileImage.Image.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                'Scale 180 %
                tileImage.Image.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                'Scale 80 %
                tileImage.Image.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                ' Assigned last, as in every case, so a failed load never leaves half-filled
                ' content on the frame.
                f.Content = tileImage

            ' Same five-file set as the Image case, with the same 310, 434, 558 and 248 sizes.
            Case "ImageAndText01"
                Dim tileImage As New TileLargeImageAndText01

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls

                'Handle case where tiles are all equally at 100% scale
                tileImage.Image.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                'Scale 140 %
                tileImage.Image.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                'Scale 180 %
                tileImage.Image.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                'Scale 80 %
                tileImage.Image.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                f.Content = tileImage

            ' Same five-file set as the Image case. Only the layout class differs from
            ' ImageAndText01.
            Case "ImageAndText02"
                Dim tileImage As New TileLargeImageAndText02

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls

                'Handle case where tiles are all equally at 100% scale
                tileImage.Image.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                'Scale 140 %
                tileImage.Image.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                'Scale 180 %
                tileImage.Image.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                'Scale 80 %
                tileImage.Image.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                f.Content = tileImage

            ' ImageCollection has one main image and four small ones, in row 1, columns 1 to 4.
            ' Each slot gets its own five bitmaps.
            Case "ImageCollection"
                ' ImageMain uses the same 310 pixel base set as the single-image layouts.
                Dim tileImage As New TileLargeImageCollection

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.ImageMain.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.ImageMain.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                'Scale 140 %
                tileImage.ImageMain.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                'Scale 180 %
                tileImage.ImageMain.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                'Scale 80 %
                tileImage.ImageMain.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                ' The small image set follows the same factors from a 75 pixel base: 75 x 1.4 =
                ' 105, 75 x 1.8 = 135 and 75 x 0.8 = 60.
                tileImage.ImageSmallCol1Row1.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                'Scale 100 %
                tileImage.ImageSmallCol1Row1.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                'Scale 140 %
                tileImage.ImageSmallCol1Row1.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                'Scale 180 %
                tileImage.ImageSmallCol1Row1.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                'Scale 80 %
                tileImage.ImageSmallCol1Row1.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' Loads the same files as the column 1 slot. Each New Drawing.Bitmap reads the
                ' file again and makes a separate object.
                tileImage.ImageSmallCol2Row1.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                'Scale 100 %
                tileImage.ImageSmallCol2Row1.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                'Scale 140 %
                tileImage.ImageSmallCol2Row1.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                'Scale 180 %
                tileImage.ImageSmallCol2Row1.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                'Scale 80 %
                tileImage.ImageSmallCol2Row1.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                tileImage.ImageSmallCol3Row1.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                'Scale 100 %
                tileImage.ImageSmallCol3Row1.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                'Scale 140 %
                tileImage.ImageSmallCol3Row1.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                'Scale 180 %
                tileImage.ImageSmallCol3Row1.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                'Scale 80 %
                tileImage.ImageSmallCol3Row1.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' Column 4 is the last small slot filled here. No other small slots of this layout
                ' are set in this method.
                tileImage.ImageSmallCol4Row1.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                'Scale 100 %
                tileImage.ImageSmallCol4Row1.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                'Scale 140 %
                tileImage.ImageSmallCol4Row1.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                'Scale 180 %
                tileImage.ImageSmallCol4Row1.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                'Scale 80 %
                tileImage.ImageSmallCol4Row1.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' Assigned after 25 bitmap loads: 5 for ImageMain plus 4 small slots x 5. Any one
                ' failing leaves f without content.
                f.Content = tileImage

            ' List layouts 01 to 04 differ only in their layout class. Each fills Image1, Image2
            ' and Image3 with the same 40 pixel set.
            Case "SmallImagesAndTextList01"
                ' The 40 pixel base follows the same factors at 140% and 80%: 40 x 1.4 = 56 and 40
                ' x 0.8 = 32.
                Dim tileImage As New TileLargeSmallImagesAndTextList01

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image1.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image1.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image1.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image1.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image1.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image2.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image2.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image2.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image2.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image2.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image3.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image3.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image3.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image3.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image3.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                ' Assigned after 15 bitmap loads, 3 slots x 5 each.
                f.Content = tileImage

            ' Same three-slot, five-file pattern as SmallImagesAndTextList01. Only the layout
            ' class differs.
            Case "SmallImagesAndTextList02"
                ' Image1 to Image3 load identical files, so changing one slot's image means
                ' changing its five lines together.
                Dim tileImage As New TileLargeSmallImagesAndTextList02

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image1.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image1.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image1.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image1.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image1.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image2.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image2.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image2.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image2.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image2.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image3.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image3.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image3.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image3.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image3.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                ' Assigned last, after all 15 loads, as in the other list cases.
                f.Content = tileImage

            ' Same three-slot, five-file pattern as SmallImagesAndTextList01.
            Case "SmallImagesAndTextList03"
                Dim tileImage As New TileLargeSmallImagesAndTextList03

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image1.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image1.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image1.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image1.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image1.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image2.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image2.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image2.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image2.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image2.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image3.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image3.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image3.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image3.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image3.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                ' Assigned only after all three slots have loaded.
                f.Content = tileImage

            ' Same three-slot, five-file pattern as SmallImagesAndTextList01.
            Case "SmallImagesAndTextList04"
                Dim tileImage As New TileLargeSmallImagesAndTextList04

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image1.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image1.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image1.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image1.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image1.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image2.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image2.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image2.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image2.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image2.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                'We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                'In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                tileImage.Image3.AllResolutions.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")

                'Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                'set the settings to set how user gets to your image set
                'Scale 100 %
                tileImage.Image3.Scale100Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                'Scale 140 %
                tileImage.Image3.Scale140Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                'Scale 180 %
                tileImage.Image3.Scale180Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                'Scale 80 %
                tileImage.Image3.Scale80Percent.Image = New Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                ' Assigned only after all three slots have loaded.
                f.Content = tileImage

            ' The text layouts load no images and set no text here, so they show what a new layout
            ' object starts with. These cases cannot fail on a missing file.
            Case "Text01"
                ' The variable has the same name as its type. The As New clause still names the
                ' type, so renaming the variable changes nothing else.
                Dim TileLargeText01 As New TileLargeText01

                f.Content = TileLargeText01

            Case "Text02"
                Dim TileLargeText02 As New TileLargeText02

                f.Content = TileLargeText02

            Case "Text03"
                Dim TileLargeText03 As New TileLargeText03

                f.Content = TileLargeText03

            Case "Text04"
                Dim TileLargeText04 As New TileLargeText04

                f.Content = TileLargeText04

            Case "Text05"
                Dim TileLargeText05 As New TileLargeText05

                f.Content = TileLargeText05

            Case "Text06"
                Dim TileLargeText06 As New TileLargeText06

                f.Content = TileLargeText06

            Case "Text07"
                Dim TileLargeText07 As New TileLargeText07

                f.Content = TileLargeText07

            Case "Text08"
                Dim TileLargeText08 As New TileLargeText08

                f.Content = TileLargeText08

            ' Nothing and an empty string match no case and end up here, as does any unknown name.
            ' The frame added above stays in LargeFrames with no Content set by this method.
            Case Else

        End Select



    End Sub

End Class
