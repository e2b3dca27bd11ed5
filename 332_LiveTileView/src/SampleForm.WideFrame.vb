' Adds one wide frame to the live tile view and fills it with a content object chosen by a
' template name. The frame is created first, then a Select Case on the template picks which
' TileWide content class to build. For templates that carry images, each image property is cast to
' MultiResolutionTileImageSet and its resolution slots are filled through GetImage, using keys
' whose sizes scale with the slot, before the content is attached. Text and block templates get a
' content object with no text set here, and some names share a branch.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinLiveTileView
Imports Infragistics.Win.UltraWinEditors

Namespace LiveTileView
Partial Public Class SampleForm
    Inherits Form

    ''' <summary>
    ''' Every call appends a new frame to _tileView.WideFrames before the template is examined, so
    ''' two calls with the same name give two frames. A name that matches no case still leaves an
    ''' added frame, and that frame gets no content from this method.
    ''' </summary>
    Public Sub AddWideFrame(ByVal template As String)

        ' Create a new wide frame
        Dim wideFrame As LiveTileFrameWide = _tileView.WideFrames.Add

        ' Get the background image of the frame
        Dim backArt As New TileWideImage()
        DirectCast(backArt.Image, MultiResolutionTileImageSet).Scaling = ImageScaling.Full

        ' Create a new item content
        Select Case template
            ' Text01 through Text08 each build the TileWideText class with the same suffix and
            ' attach it unchanged; no text is assigned in this method.
            Case "Text01"
                Dim content1 As TileWideText01 = New TileWideText01()
                wideFrame.Content = content1

            Case "Text02"
                Dim content2 As TileWideText02 = New TileWideText02()
                wideFrame.Content = content2

            Case "Text03"
                Dim content3 As TileWideText03 = New TileWideText03()
                wideFrame.Content = content3

            Case "Text04"
                Dim content4 As TileWideText04 = New TileWideText04()
                wideFrame.Content = content4

            Case "Text05"
                Dim content5 As TileWideText05 = New TileWideText05()
                wideFrame.Content = content5

            Case "Text06"
                Dim content6 As TileWideText06 = New TileWideText06()
                wideFrame.Content = content6

            Case "Text07"
                Dim content7 As TileWideText07 = New TileWideText07()
                wideFrame.Content = content7

            Case "Text08"
                Dim content8 As TileWideText08 = New TileWideText08()
                wideFrame.Content = content8

            ' For this single-image template, DirectCast throws InvalidCastException if Image
            ' holds anything other than a MultiResolutionTileImageSet.
            Case "Image"
                Dim content9 As TileWideImage = New TileWideImage

                ' AllResolutions receives the same 310x150 key as Scale100Percent, so the
                ' base-size image is set in both slots.
                DirectCast(content9.Image, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Wide_Tile_01_310x150")
                DirectCast(content9.Image, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Wide_Tile_01_310x150")
                ' Each scaled key is the 100% size times its percentage: 310x150 at 140% gives
                ' 434x210, at 180% gives 558x270, and at 80% gives 248x120.
                DirectCast(content9.Image, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Wide_Tile_01_434x210")
                DirectCast(content9.Image, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Wide_Tile_01_558x270")
                DirectCast(content9.Image, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Wide_Tile_01_248x120")

                wideFrame.Content = content9

            ' Three names share this branch, so ImageCollectionAndText01 and
            ' ImageCollectionAndText02 produce the same TileWideImageCollection as
            ' ImageCollection, with no text set here.
            Case "ImageCollection", "ImageCollectionAndText01", "ImageCollectionAndText02"
                Dim content10 As TileWideImageCollection = New TileWideImageCollection

                ' The main image uses the wide 310x150 key family, while the four small cells
                ' below use the 75x75 family.
                DirectCast(content10.ImageMain, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Wide_Tile_01_310x150")
                DirectCast(content10.ImageMain, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Wide_Tile_01_310x150")
                DirectCast(content10.ImageMain, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Wide_Tile_01_434x210")
                DirectCast(content10.ImageMain, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Wide_Tile_01_558x270")
                DirectCast(content10.ImageMain, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Wide_Tile_01_248x120")

                ' The small keys scale the same way: 75x75 becomes 105x105 at 140%, 135x135 at
                ' 180% and 60x60 at 80%.
                DirectCast(content10.ImageSmallCol1Row1, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content10.ImageSmallCol1Row1, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content10.ImageSmallCol1Row1, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                DirectCast(content10.ImageSmallCol1Row1, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                DirectCast(content10.ImageSmallCol1Row1, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' This cell and both column-2 cells receive the same five keys as column 1 row 1,
                ' so all four small cells show the same image set.
                DirectCast(content10.ImageSmallCol1Row2, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content10.ImageSmallCol1Row2, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content10.ImageSmallCol1Row2, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                DirectCast(content10.ImageSmallCol1Row2, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                DirectCast(content10.ImageSmallCol1Row2, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                DirectCast(content10.ImageSmallCol2Row1, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content10.ImageSmallCol2Row1, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content10.ImageSmallCol2Row1, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                DirectCast(content10.ImageSmallCol2Row1, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                DirectCast(content10.ImageSmallCol2Row1, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                DirectCast(content10.ImageSmallCol2Row2, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content10.ImageSmallCol2Row2, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content10.ImageSmallCol2Row2, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                DirectCast(content10.ImageSmallCol2Row2, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                DirectCast(content10.ImageSmallCol2Row2, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' Content is attached only after the main image and all four small cells have
                ' their slots filled.
                wideFrame.Content = content10

            ' Block is handled exactly like BlockAndText01; both create a TileWideBlockAndText01
            ' with nothing else set.
            Case "BlockAndText01", "Block"
                Dim content11 As TileWideBlockAndText01 = New TileWideBlockAndText01()
                wideFrame.Content = content11

            Case "BlockAndText02"
                Dim content12 As TileWideBlockAndText02 = New TileWideBlockAndText02()
                wideFrame.Content = content12

            ' The four SmallImagesAndTextList templates differ only in the content class they
            ' create; each fills its single Image set with the 75x75 key family.
            Case "SmallImagesAndTextList01"
                Dim content13 As TileWideSmallImageAndText01 = New TileWideSmallImageAndText01

                ' The same cast applies here, so a content class whose Image is not a
                ' MultiResolutionTileImageSet throws at the first assignment.
                DirectCast(content13.Image, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content13.Image, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content13.Image, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                DirectCast(content13.Image, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                DirectCast(content13.Image, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                wideFrame.Content = content13

            ' List02 uses the same five small keys as List01 but builds
            ' TileWideSmallImageAndText02.
            Case "SmallImagesAndTextList02"
                Dim content14 As TileWideSmallImageAndText02 = New TileWideSmallImageAndText02

                DirectCast(content14.Image, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content14.Image, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content14.Image, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                DirectCast(content14.Image, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                DirectCast(content14.Image, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                wideFrame.Content = content14

            ' List03 repeats the pattern with TileWideSmallImageAndText03.
            Case "SmallImagesAndTextList03"
                Dim content15 As TileWideSmallImageAndText03 = New TileWideSmallImageAndText03

                DirectCast(content15.Image, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content15.Image, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content15.Image, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                DirectCast(content15.Image, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                DirectCast(content15.Image, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                wideFrame.Content = content15

            ' List04 is the last branch.
            Case "SmallImagesAndTextList04"
                Dim content16 As TileWideSmallImageAndText04 = New TileWideSmallImageAndText04

                DirectCast(content16.Image, MultiResolutionTileImageSet).AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content16.Image, MultiResolutionTileImageSet).Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                DirectCast(content16.Image, MultiResolutionTileImageSet).Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                DirectCast(content16.Image, MultiResolutionTileImageSet).Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                DirectCast(content16.Image, MultiResolutionTileImageSet).Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' After this assignment the frame added at the start carries the List04 content,
                ' and the method ends.
                wideFrame.Content = content16

        End Select

    End Sub

End Class
End Namespace
