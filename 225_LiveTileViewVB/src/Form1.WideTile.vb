' Adds a wide frame to a live tile view and fills it with one of the library's wide tile
' templates, chosen by the string value of the selected item in the tile selection combo box. Text
' and block templates are created with their defaults, while image templates get bitmaps loaded
' through a relative path to an Images folder, one bitmap per display scale. After the wide frame
' is built, the same selection is handed to helper routines that add small images, a medium frame
' and a large frame. In this way one choice produces content for several tile sizes. The selection
' string is read again from the combo box for the switch and for each helper call.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinLiveTileView

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "AddWideTile"

    ''' <summary>
    ''' Builds the wide frame first, then fills its Content, then calls the size helpers. The
    ''' helpers run after the Select Case whichever template was chosen, including a value that
    ''' matches no Case.
    ''' </summary>
    Public Sub AddWideTile(ByVal tileString As String)

        ' Runs before WideFrames.Add, so the view is prepared with _tileGroup and the "Wide" label
        ' before the new frame exists. Moving it below the Add would reverse that order.
        InitializeLiveTileViews(_tileGroup, "Wide")

        ' The frame is added to the collection before its content is known. A selection that
        ' matches no Case leaves an added wide frame whose Content is never set here.
        Dim wideTile As LiveTileFrameWide = Me._tileView.WideFrames.Add()

        ' Select Case compares the whole DataValue string, and under the default binary compare
        ' the case of the letters matters. If nothing is selected, SelectedItem is Nothing and
        ' reading DataValue raises a NullReferenceException before any content is assigned.
        Select Case Me.ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString()

            ' The text-only templates Text01 through Text11 are created with default settings and
            ' assigned directly. No text is set on them here.
            Case "TileWideText01"
                Dim wideText01 As Infragistics.Win.UltraWinLiveTileView.TileWideText01 = New Infragistics.Win.UltraWinLiveTileView.TileWideText01
                wideTile.Content = wideText01

            Case "TileWideText02"
                Dim wideText02 As Infragistics.Win.UltraWinLiveTileView.TileWideText02 = New Infragistics.Win.UltraWinLiveTileView.TileWideText02
                wideTile.Content = wideText02

            Case "TileWideText03"
                Dim wideText03 As Infragistics.Win.UltraWinLiveTileView.TileWideText03 = New Infragistics.Win.UltraWinLiveTileView.TileWideText03
                wideTile.Content = wideText03

            Case "TileWideText04"
                Dim wideText04 As Infragistics.Win.UltraWinLiveTileView.TileWideText04 = New Infragistics.Win.UltraWinLiveTileView.TileWideText04
                wideTile.Content = wideText04

            Case "TileWideText05"
                Dim wideText05 As Infragistics.Win.UltraWinLiveTileView.TileWideText05 = New Infragistics.Win.UltraWinLiveTileView.TileWideText05
                wideTile.Content = wideText05

            Case "TileWideText06"
                Dim wideText06 As Infragistics.Win.UltraWinLiveTileView.TileWideText06 = New Infragistics.Win.UltraWinLiveTileView.TileWideText06
                wideTile.Content = wideText06

            Case "TileWideText07"
                Dim wideText07 As Infragistics.Win.UltraWinLiveTileView.TileWideText07 = New Infragistics.Win.UltraWinLiveTileView.TileWideText07
                wideTile.Content = wideText07

            Case "TileWideText08"
                Dim wideText08 As Infragistics.Win.UltraWinLiveTileView.TileWideText08 = New Infragistics.Win.UltraWinLiveTileView.TileWideText08
                wideTile.Content = wideText08

            Case "TileWideText09"
                Dim wideText09 As Infragistics.Win.UltraWinLiveTileView.TileWideText09 = New Infragistics.Win.UltraWinLiveTileView.TileWideText09
                wideTile.Content = wideText09

            Case "TileWideText10"
                Dim wideText10 As Infragistics.Win.UltraWinLiveTileView.TileWideText10 = New Infragistics.Win.UltraWinLiveTileView.TileWideText10
                wideTile.Content = wideText10

            Case "TileWideText11"
                Dim wideText11 As Infragistics.Win.UltraWinLiveTileView.TileWideText11 = New Infragistics.Win.UltraWinLiveTileView.TileWideText11
                wideTile.Content = wideText11

            ' The single-image template has one image slot, which is filled at every scale with
            ' the wide picture.
            Case "TileWideImage"
                Dim wideImage01 As Infragistics.Win.UltraWinLiveTileView.TileWideImage = New Infragistics.Win.UltraWinLiveTileView.TileWideImage

                ' AllResolutions and Scale100Percent both load the 310x150 file, as separate
                ' Bitmap objects. The other scales use the base size multiplied by the scale:
                ' 310x150 × 1.4 = 434x210, × 1.8 = 558x270 and × 0.8 = 248x120. A missing file
                ' makes the Bitmap constructor throw. The relative path resolves against the
                ' process's current directory, which is not necessarily the executable's folder.
                wideImage01.Image.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                wideImage01.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                wideImage01.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_434x210.png")
                wideImage01.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_558x270.png")
                wideImage01.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_248x120.png")

                wideTile.Content = wideImage01

            ' The collection template holds one main wide image and four small images in a
            ' two-by-two grid, addressed by column and row.
            Case "TileWideImageCollection"
                Dim wideImageCol01 As Infragistics.Win.UltraWinLiveTileView.TileWideImageCollection = New Infragistics.Win.UltraWinLiveTileView.TileWideImageCollection

                ' The main image uses the same wide files and scale sizes as the single-image
                ' case.
                wideImageCol01.ImageMain.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                wideImageCol01.ImageMain.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                wideImageCol01.ImageMain.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_434x210.png")
                wideImageCol01.ImageMain.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_558x270.png")
                wideImageCol01.ImageMain.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_248x120.png")

                ' Each small slot gets the 75x75 picture, scaled the same way: 75 × 0.8 = 60, ×
                ' 1.4 = 105 and × 1.8 = 135. All four slots load their own copies of the same
                ' files.
                wideImageCol01.ImageSmallCol1Row1.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageCol01.ImageSmallCol1Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageCol01.ImageSmallCol1Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                wideImageCol01.ImageSmallCol1Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                wideImageCol01.ImageSmallCol1Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' Column 1, row 2 repeats the file set used for column 1, row 1.
                wideImageCol01.ImageSmallCol1Row2.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageCol01.ImageSmallCol1Row2.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageCol01.ImageSmallCol1Row2.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                wideImageCol01.ImageSmallCol1Row2.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                wideImageCol01.ImageSmallCol1Row2.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' The column 2 slots reuse the same small file set, and only the target property
                ' differs. Changing one picture therefore means editing each slot block
                ' separately.
                wideImageCol01.ImageSmallCol2Row1.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageCol01.ImageSmallCol2Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageCol01.ImageSmallCol2Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                wideImageCol01.ImageSmallCol2Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                wideImageCol01.ImageSmallCol2Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                wideImageCol01.ImageSmallCol2Row2.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageCol01.ImageSmallCol2Row2.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageCol01.ImageSmallCol2Row2.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                wideImageCol01.ImageSmallCol2Row2.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                wideImageCol01.ImageSmallCol2Row2.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                wideTile.Content = wideImageCol01

            ' Image-and-text templates 01 and 02 take the wide image set in their Image slot. Any
            ' text is left at the template's defaults.
            Case "TileWideImageAndText01"
                Dim wideImageText As Infragistics.Win.UltraWinLiveTileView.TileWideImageAndText01 = New Infragistics.Win.UltraWinLiveTileView.TileWideImageAndText01

                wideImageText.Image.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                wideImageText.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                wideImageText.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_434x210.png")
                wideImageText.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_558x270.png")
                wideImageText.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_248x120.png")

                wideTile.Content = wideImageText

            Case "TileWideImageAndText02"
                Dim wideImageText As Infragistics.Win.UltraWinLiveTileView.TileWideImageAndText02 = New Infragistics.Win.UltraWinLiveTileView.TileWideImageAndText02

                wideImageText.Image.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                wideImageText.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                wideImageText.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_434x210.png")
                wideImageText.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_558x270.png")
                wideImageText.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Wide_Tile_01_248x120.png")

                wideTile.Content = wideImageText

            ' No image is set on the block-and-text templates here; they are assigned as created.
            Case "TileWideBlockAndText01"
                Dim wideBlockText As Infragistics.Win.UltraWinLiveTileView.TileWideBlockAndText01 = New Infragistics.Win.UltraWinLiveTileView.TileWideBlockAndText01

                wideTile.Content = wideBlockText

            Case "TileWideBlockAndText02"
                Dim wideBlockText As Infragistics.Win.UltraWinLiveTileView.TileWideBlockAndText02 = New Infragistics.Win.UltraWinLiveTileView.TileWideBlockAndText02

                wideTile.Content = wideBlockText

            ' The SmallImageAndText templates 01 through 05 differ only in the template class.
            ' Each takes the small 75x75 set in its Image slot rather than the wide one.
            Case "TileWideSmallImageAndText01"
                Dim wideImageText As Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText01 = New Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText01

                ' This uses the same scale pairing as the small collection images. AllResolutions
                ' and 100 percent share the 75x75 file, and 80, 140 and 180 percent use 60x60,
                ' 105x105 and 135x135.
                wideImageText.Image.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                wideImageText.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                wideImageText.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                wideTile.Content = wideImageText

            Case "TileWideSmallImageAndText02"
                Dim wideImageText As Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText02 = New Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText02

                wideImageText.Image.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                wideImageText.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                wideImageText.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                wideTile.Content = wideImageText

            ' Same small image set as template 01; only the class being created differs.
            Case "TileWideSmallImageAndText03"
                Dim wideImageText As Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText03 = New Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText03

                wideImageText.Image.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                wideImageText.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                wideImageText.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                wideTile.Content = wideImageText

            Case "TileWideSmallImageAndText04"
                Dim wideImageText As Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText04 = New Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText04

                wideImageText.Image.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                wideImageText.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                wideImageText.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                wideTile.Content = wideImageText

            ' Template 05 repeats the same small image assignments, so a change to the small
            ' picture must be made in all five SmallImageAndText blocks.
            Case "TileWideSmallImageAndText05"
                Dim wideImageText As Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText05 = New Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText05

                wideImageText.Image.AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                wideImageText.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                wideImageText.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                wideImageText.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' This is the last Case and there is no Case Else. Any other DataValue falls out
                ' of the Select, leaving the new wide frame without content.
                wideTile.Content = wideImageText

        End Select

        ' Passes the Me._wideTile field and SmallImageName01 to AddSmallImages. The local wideTile
        ' variable created above is not the argument handed over here.
        AddSmallImages(Me._wideTile, SmallImageName01)

        ' Stripping the "TileWide" prefix turns the selected template name into its size-neutral
        ' suffix. For example, "TileWideImageAndText01" becomes "ImageAndText01" and
        ' "TileWideSmallImageAndText03" becomes "SmallImageAndText03". String.Replace removes
        ' every occurrence, not only a leading one, and it matches case exactly.
        AddMediumFrame(Me.ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString().Replace("TileWide", ""))

        ' The large frame receives the same suffix as the medium frame, computed again from the
        ' combo box. For example, both helpers get "Text05" for "TileWideText05", and both run
        ' only after the wide frame's content has been set.
        AddLargeFrame(Me.ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString().Replace("TileWide", ""))

    End Sub

#End Region

End Class
