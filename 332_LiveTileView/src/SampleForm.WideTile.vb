' Builds a wide live tile from the template chosen in the cmbSelectLiveTile combo box, then builds
' matching medium and large frames. AddWideTile first calls InitializeLiveTileViews with
' _tileGroup and "Wide", and only then appends a new LiveTileFrameWide to _tileView.WideFrames.
' The combo item's DataValue string picks one template class. Text and block templates are
' assigned as created, while image templates first get one picture per display scale from
' GetImage. After the Select, small images are added to _wideTile, and the same DataValue with
' "TileWide" removed is passed to AddMediumFrame and AddLargeFrame, so one selection drives all
' three tile sizes.
Imports Infragistics.Win.UltraWinLiveTileView
Imports Infragistics.Win

Namespace LiveTileView
Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

#Region "TileStrings"

    ' Small image constants

#End Region

#Region "NewMethods"

    ' Add WideTile
    Public Sub AddWideTile(tileString As String)
        ' Initialize tile views for the specified tile type
        Me.InitializeLiveTileViews(Me._tileGroup, "Wide")

        ' Add a tile frame to the wide tile view
        Dim tileWideFrame As LiveTileFrameWide = Me._tileView.WideFrames.Add()

        ' Add specified tile to the tile frame
        Select Case cmbSelectLiveTile.SelectedItem.DataValue.ToString()
            ' The combo box must have a selected item with a DataValue. Otherwise reading
            ' DataValue.ToString() throws before any case is tested, and by then the wide frame
            ' has already been added. The eleven TileWideText cases only create the template and
            ' set it as the frame's Content, and no text is filled in by this method.
            Case "TileWideText01"
                ' A new template instance is created on every call, and WideFrames.Add also runs
                ' on every call. Repeated calls therefore add separate frames, each with its own
                ' content object.
                Dim _tileContentWideText01 As New TileWideText01()
                tileWideFrame.Content = _tileContentWideText01
                ' Visual Basic Case blocks never fall through, so Exit Select only ends the Select
                ' at this point. The flow would be the same without it.
                Exit Select

            Case "TileWideText02"
                Dim _tileContentWideText02 As New TileWideText02()
                tileWideFrame.Content = _tileContentWideText02
                Exit Select

            Case "TileWideText03"
                Dim _tileContentWideText03 As New TileWideText03()
                tileWideFrame.Content = _tileContentWideText03
                Exit Select

            Case "TileWideText04"
                Dim _tileContentWideText04 As New TileWideText04()
                tileWideFrame.Content = _tileContentWideText04
                Exit Select

            Case "TileWideText05"
                Dim _tileContentWideText05 As New TileWideText05()
                tileWideFrame.Content = _tileContentWideText05
                Exit Select

            Case "TileWideText06"
                Dim _tileContentWideText06 As New TileWideText06()
                tileWideFrame.Content = _tileContentWideText06
                Exit Select

            Case "TileWideText07"
                Dim _tileContentWideText07 As New TileWideText07()
                tileWideFrame.Content = _tileContentWideText07
                Exit Select

            Case "TileWideText08"
                Dim _tileContentWideText08 As New TileWideText08()
                tileWideFrame.Content = _tileContentWideText08
                Exit Select

            Case "TileWideText09"
                Dim _tileContentWideText09 As New TileWideText09()
                tileWideFrame.Content = _tileContentWideText09
                Exit Select

            ' The suffix left after "TileWide" is removed, "Text10" here, is the string later
            ' handed to AddMediumFrame and AddLargeFrame. Renaming a DataValue therefore also
            ' changes what those two calls receive.
            Case "TileWideText10"
                Dim _tileContentWideText10 As New TileWideText10()
                tileWideFrame.Content = _tileContentWideText10
                Exit Select

            Case "TileWideText11"
                Dim _tileContentWideText11 As New TileWideText11()
                tileWideFrame.Content = _tileContentWideText11
                Exit Select

            ' Image templates set five entries on their Image property. The file names follow the
            ' scale: 310x150 at 100%, times 1.4 gives 434x210, times 1.8 gives 558x270, and times
            ' 0.8 gives 248x120.
            Case "TileWideImage"
                Dim _tileContentWideImage As New TileWideImage()

                ' Add multi-resolution images
                _tileContentWideImage.Image.AllResolutions.Image = GetImage("Wide_Tile_01_310x150")
                ' Scale100Percent receives the same 310x150 name that AllResolutions was given
                ' just above, so the base entry and the shared entry start from the same picture.
                _tileContentWideImage.Image.Scale100Percent.Image = GetImage("Wide_Tile_01_310x150")
                _tileContentWideImage.Image.Scale140Percent.Image = GetImage("Wide_Tile_01_434x210")
                _tileContentWideImage.Image.Scale180Percent.Image = GetImage("Wide_Tile_01_558x270")
                _tileContentWideImage.Image.Scale80Percent.Image = GetImage("Wide_Tile_01_248x120")

                ' Content is assigned only after all five scale entries are filled, so the frame
                ' gets a template whose images are already in place.
                tileWideFrame.Content = _tileContentWideImage
                Exit Select

            ' This template has one main picture, which uses the wide size set, and four small
            ' slots in two columns by two rows, which use the small size set. That makes
            ' twenty-five GetImage calls for this case.
            Case "TileWideImageCollection"
                Dim _tileContentWideImageCollection As New TileWideImageCollection()

                ' Add multi-resolution images
                ' Main image
                _tileContentWideImageCollection.ImageMain.AllResolutions.Image = GetImage("Wide_Tile_01_310x150")
                ' The main image repeats exactly the five names used by TileWideImage, so changing
                ' the wide pictures means editing both cases.
                _tileContentWideImageCollection.ImageMain.Scale100Percent.Image = GetImage("Wide_Tile_01_310x150")
                _tileContentWideImageCollection.ImageMain.Scale140Percent.Image = GetImage("Wide_Tile_01_434x210")
                _tileContentWideImageCollection.ImageMain.Scale180Percent.Image = GetImage("Wide_Tile_01_558x270")
                _tileContentWideImageCollection.ImageMain.Scale80Percent.Image = GetImage("Wide_Tile_01_248x120")

                ' Small Images
                ' ImageSmallCol1Row1
                _tileContentWideImageCollection.ImageSmallCol1Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                ' The small sizes scale from 75x75 in the same way: 75 times 1.4 is 105, times 1.8
                ' is 135, and times 0.8 is 60.
                _tileContentWideImageCollection.ImageSmallCol1Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideImageCollection.ImageSmallCol1Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                _tileContentWideImageCollection.ImageSmallCol1Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                _tileContentWideImageCollection.ImageSmallCol1Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' ImageSmallCol1Row2
                _tileContentWideImageCollection.ImageSmallCol1Row2.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                ' The second slot in column one gets the same Small_Tile_01 names as the first
                ' slot, so these two cells show the same picture.
                _tileContentWideImageCollection.ImageSmallCol1Row2.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideImageCollection.ImageSmallCol1Row2.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                _tileContentWideImageCollection.ImageSmallCol1Row2.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                _tileContentWideImageCollection.ImageSmallCol1Row2.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' ImageSmallCol2Row1
                _tileContentWideImageCollection.ImageSmallCol2Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                ' Column two repeats the small set again. All four small cells receive identical
                ' names, and only the slot property differs between these blocks.
                _tileContentWideImageCollection.ImageSmallCol2Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideImageCollection.ImageSmallCol2Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                _tileContentWideImageCollection.ImageSmallCol2Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                _tileContentWideImageCollection.ImageSmallCol2Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' ImageSmallCol2Row2
                _tileContentWideImageCollection.ImageSmallCol2Row2.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                ' The last small slot follows the same five-entry pattern. A new slot added to
                ' this template would need all five scale entries set the same way.
                _tileContentWideImageCollection.ImageSmallCol2Row2.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideImageCollection.ImageSmallCol2Row2.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                _tileContentWideImageCollection.ImageSmallCol2Row2.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                _tileContentWideImageCollection.ImageSmallCol2Row2.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' The collection template is attached only after its main image and all four small
                ' slots have been filled.
                tileWideFrame.Content = _tileContentWideImageCollection
                Exit Select

            ' Both ImageAndText templates use the wide picture set rather than the small one,
            ' matching TileWideImage size for size.
            Case "TileWideImageAndText01"
                Dim _tileContentWideImageAndText01 As New TileWideImageAndText01()

                ' Add multi-resolution images
                _tileContentWideImageAndText01.Image.AllResolutions.Image = GetImage("Wide_Tile_01_310x150")
                _tileContentWideImageAndText01.Image.Scale100Percent.Image = GetImage("Wide_Tile_01_310x150")
                _tileContentWideImageAndText01.Image.Scale140Percent.Image = GetImage("Wide_Tile_01_434x210")
                _tileContentWideImageAndText01.Image.Scale180Percent.Image = GetImage("Wide_Tile_01_558x270")
                _tileContentWideImageAndText01.Image.Scale80Percent.Image = GetImage("Wide_Tile_01_248x120")

                tileWideFrame.Content = _tileContentWideImageAndText01
                Exit Select

            ' This case differs from TileWideImageAndText01 only in the template class that is
            ' created; the image names and scales are identical.
            Case "TileWideImageAndText02"
                Dim _tileContentWideImageAndText02 As New TileWideImageAndText02()

                ' Add multi-resolution images
                _tileContentWideImageAndText02.Image.AllResolutions.Image = GetImage("Wide_Tile_01_310x150")
                _tileContentWideImageAndText02.Image.Scale100Percent.Image = GetImage("Wide_Tile_01_310x150")
                _tileContentWideImageAndText02.Image.Scale140Percent.Image = GetImage("Wide_Tile_01_434x210")
                _tileContentWideImageAndText02.Image.Scale180Percent.Image = GetImage("Wide_Tile_01_558x270")
                _tileContentWideImageAndText02.Image.Scale80Percent.Image = GetImage("Wide_Tile_01_248x120")

                tileWideFrame.Content = _tileContentWideImageAndText02
                Exit Select

            ' Like the text templates, the block templates get no images here; only the new
            ' template object is set as Content.
            Case "TileWideBlockAndText01"
                Dim _tileContentWideBlockAndText01 As New TileWideBlockAndText01()
                tileWideFrame.Content = _tileContentWideBlockAndText01
                Exit Select

            Case "TileWideBlockAndText02"
                Dim _tileContentWideBlockAndText02 As New TileWideBlockAndText02()
                tileWideFrame.Content = _tileContentWideBlockAndText02
                Exit Select

            ' The five SmallImageAndText templates, 01 through 05, fill their Image property with
            ' the small 75x75 family instead of the wide 310x150 one.
            Case "TileWideSmallImageAndText01"
                Dim _tileContentWideSmallImageAndText01 As New TileWideSmallImageAndText01()

                ' Add multi-resolution images
                _tileContentWideSmallImageAndText01.Image.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText01.Image.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText01.Image.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                _tileContentWideSmallImageAndText01.Image.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                _tileContentWideSmallImageAndText01.Image.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                tileWideFrame.Content = _tileContentWideSmallImageAndText01
                Exit Select

            ' Each SmallImageAndText case repeats the same five GetImage names. The cases differ
            ' only in which template class receives them.
            Case "TileWideSmallImageAndText02"
                Dim _tileContentWideSmallImageAndText02 As New TileWideSmallImageAndText02()

                ' Add multi-resolution images
                _tileContentWideSmallImageAndText02.Image.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText02.Image.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText02.Image.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                _tileContentWideSmallImageAndText02.Image.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                _tileContentWideSmallImageAndText02.Image.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                tileWideFrame.Content = _tileContentWideSmallImageAndText02
                Exit Select

            ' The scale entries are written in the same order in every case: AllResolutions, 100%,
            ' 140%, 180% and 80%, each with the size that scale implies.
            Case "TileWideSmallImageAndText03"
                Dim _tileContentWideSmallImageAndText03 As New TileWideSmallImageAndText03()

                ' Add multi-resolution images
                _tileContentWideSmallImageAndText03.Image.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText03.Image.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText03.Image.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                _tileContentWideSmallImageAndText03.Image.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                _tileContentWideSmallImageAndText03.Image.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                tileWideFrame.Content = _tileContentWideSmallImageAndText03
                Exit Select

            ' As with the other cases, the frame's Content is replaced by the new template only at
            ' the end of the case, after the images are set.
            Case "TileWideSmallImageAndText04"
                Dim _tileContentWideSmallImageAndText04 As New TileWideSmallImageAndText04()

                ' Add multi-resolution images
                _tileContentWideSmallImageAndText04.Image.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText04.Image.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText04.Image.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                _tileContentWideSmallImageAndText04.Image.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                _tileContentWideSmallImageAndText04.Image.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                tileWideFrame.Content = _tileContentWideSmallImageAndText04
                Exit Select

            ' The last listed template uses the same small picture set as the other four
            ' SmallImageAndText cases.
            Case "TileWideSmallImageAndText05"
                Dim _tileContentWideSmallImageAndText05 As New TileWideSmallImageAndText05()

                ' Add multi-resolution images
                _tileContentWideSmallImageAndText05.Image.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText05.Image.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                _tileContentWideSmallImageAndText05.Image.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                _tileContentWideSmallImageAndText05.Image.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                _tileContentWideSmallImageAndText05.Image.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                tileWideFrame.Content = _tileContentWideSmallImageAndText05
                ' If the DataValue matches none of the cases, the Select does nothing. The new
                ' wide frame then keeps whatever Content it had after Add, and the small-image,
                ' medium and large steps that follow still run.
                Exit Select
        End Select

        ' Add small images, but not medium or large images
        ' for the selected specific wide tile
        Me.AddSmallImages(_wideTile, SmallTileImage1)

        ' Add Medium Tile
        ' and add all medium images for the selected wide tile
        AddMediumFrame((cmbSelectLiveTile.SelectedItem.DataValue.ToString()).Replace("TileWide", ""))

        ' Add Large Tile
        ' and add all large images for the selected wide tile
        AddLargeFrame((cmbSelectLiveTile.SelectedItem.DataValue.ToString()).Replace("TileWide", ""))
    End Sub

#End Region

End Class
End Namespace
