' Builds one large live tile from the template named by the item currently selected in
' cmbSelectLiveTile, then adds matching medium and wide frames. The steps run in a fixed order.
' First, InitializeLiveTileViews is given _tileGroup and "Large". Next, a new LiveTileFrameLarge
' is appended to _tileView.LargeFrames. A Select Case on the selected DataValue string then
' creates the matching template, loads its image slots through GetImage, and sets the frame's
' Content to it. After that, AddSmallImages, AddMediumFrame and AddWideFrame run on the same
' selection, and the last two receive the template name with its "TileLarge" prefix removed. The
' state shared with the rest of the form is the combo's selection and the fields _tileGroup,
' _tileView and _largeTile.
Imports Infragistics.Win.UltraWinLiveTileView
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolTip
Imports Infragistics.Win

Namespace LiveTileView
Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

#Region "Add/Remove Large Tiles"

    ''' <summary>
    ''' The template to build comes from cmbSelectLiveTile.SelectedItem.DataValue, which is read
    ''' once for the Select Case and again for the two trailing frame calls. SelectedItem must be
    ''' set before this runs, because its DataValue is dereferenced without a check. That read
    ''' happens only after a frame has been appended to _tileView, so an exception there leaves the
    ''' new frame in LargeFrames with no Content.
    ''' </summary>
    Public Sub AddLargeTile(ByVal tileString As String)

        ' Called first, with the shared _tileGroup field and the literal "Large". Every step
        ' below, from appending the large frame to adding the medium and wide frames, happens
        ' after this call returns. Moving the call later would make it run after those frames
        ' already exist rather than before.
        InitializeLiveTileViews(_tileGroup, "Large")

        ' Add a large frame to the _tileView
        Dim largeFrame As LiveTileFrameLarge = _tileView.LargeFrames.Add()

        ' Add ComboBox.DataValue as a large tile
        Select Case cmbSelectLiveTile.SelectedItem.DataValue.ToString
            ' Each Case label is compared against the whole DataValue string. There is no Case
            ' Else, so a value that matches no label leaves the appended frame without Content,
            ' while AddSmallImages, AddMediumFrame and AddWideFrame still run. This template gets
            ' no images, and its properties keep whatever its constructor gives them.
            Case "TileLargeBlockAndText01"
                Dim LargeTileContent As New TileLargeBlockAndText01
                ' Assigning Content attaches the template to the frame. Every branch ends with
                ' this assignment, made only after that branch has filled all of its image slots.
                largeFrame.Content = LargeTileContent

            Case "TileLargeBlockAndText02"
                Dim LargeTileContent As New TileLargeBlockAndText02
                ' Each image slot carries five bitmaps keyed by display scale, all scaled from a
                ' 310x310 base: 310 × 1.4 = 434, 310 × 1.8 = 558 and 310 × 0.8 = 248. That is why
                ' the 140%, 180% and 80% slots below request the 434x434, 558x558 and 248x248
                ' names.
                LargeTileContent.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                ' AllResolutions and Scale100Percent request the same base bitmap name. Changing
                ' the base picture therefore means editing both lines, in every branch that uses
                ' the Large_Tile_01 set.
                LargeTileContent.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                largeFrame.Content = LargeTileContent

            ' This is the same five-slot fill as TileLargeBlockAndText02 with the Large_Tile_01
            ' set; only the constructed template class differs. The ImageAndText and
            ' ImageAndTextOverlay branches that follow repeat it line for line, so any change to
            ' this image set must be made in each of those branches too.
            Case "TileLargeImage"
                Dim LargeTileContent As New TileLargeImage
                LargeTileContent.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                largeFrame.Content = LargeTileContent

            ' This single-image template is filled through its one Image property, with all five
            ' scale slots taking the Large_Tile_01 bitmaps.
            Case "TileLargeImageAndText01"
                Dim LargeTileContent As New TileLargeImageAndText01
                LargeTileContent.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                largeFrame.Content = LargeTileContent

            ' This branch is identical to the previous one apart from the template type. Its text
            ' properties are not touched, so they stay as constructed.
            Case "TileLargeImageAndText02"
                Dim LargeTileContent As New TileLargeImageAndText02
                LargeTileContent.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                largeFrame.Content = LargeTileContent

            ' The three overlay variants here and below are filled identically and differ only in
            ' the template type constructed. Each makes five GetImage calls before assigning
            ' Content.
            Case "TileLargeImageAndTextOverlay01"
                Dim LargeTileContent As New TileLargeImageAndTextOverlay01
                LargeTileContent.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                largeFrame.Content = LargeTileContent

            Case "TileLargeImageAndTextOverlay02"
                Dim LargeTileContent As New TileLargeImageAndTextOverlay02
                LargeTileContent.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                largeFrame.Content = LargeTileContent

            Case "TileLargeImageAndTextOverlay03"
                Dim LargeTileContent As New TileLargeImageAndTextOverlay03
                LargeTileContent.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                largeFrame.Content = LargeTileContent

            ' Collection templates expose one main image plus four small images placed in row 1,
            ' columns 1 to 4. ImageMain takes the Large_Tile_01 set and each small slot takes the
            ' Small_Tile_01 set, so one branch makes 5 + 4 × 5 = 25 GetImage calls.
            Case "TileLargeImageCollection"
                Dim LargeTileContent As New TileLargeImageCollection
                LargeTileContent.ImageMain.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.ImageMain.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.ImageMain.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.ImageMain.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.ImageMain.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                ' The small slots scale from a 75x75 base: 75 × 1.4 = 105, 75 × 1.8 = 135 and 75 ×
                ' 0.8 = 60, which matches the names requested. All four columns receive the same
                ' bitmaps, so showing a different picture in one column means changing that
                ' column's block only.
                LargeTileContent.ImageSmallCol1Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol1Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol1Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol1Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol1Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                LargeTileContent.ImageSmallCol2Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol2Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol2Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol2Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol2Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                LargeTileContent.ImageSmallCol3Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol3Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol3Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol3Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol3Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                ' The fourth column is the last small slot this template exposes. No second row is
                ' set in any collection branch.
                LargeTileContent.ImageSmallCol4Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol4Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol4Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol4Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol4Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                ' Content is assigned only after all 25 slots of the collection template have been
                ' filled.
                largeFrame.Content = LargeTileContent

            ' This branch is filled exactly like TileLargeImageCollection, with the main image
            ' from Large_Tile_01 and four small images from Small_Tile_01. The AndText02 branch
            ' below repeats the same 25 assignments and differs only in the constructed type.
            Case "TileLargeImageCollectionAndText01"
                Dim LargeTileContent As New TileLargeImageCollectionAndText01
                LargeTileContent.ImageMain.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.ImageMain.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.ImageMain.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.ImageMain.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.ImageMain.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                LargeTileContent.ImageSmallCol1Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol1Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol1Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol1Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol1Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                LargeTileContent.ImageSmallCol2Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol2Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol2Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol2Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol2Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                LargeTileContent.ImageSmallCol3Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol3Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol3Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol3Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol3Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                LargeTileContent.ImageSmallCol4Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol4Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol4Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol4Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol4Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                largeFrame.Content = LargeTileContent

            ' This is the same 25-assignment fill as the two collection branches above. Text
            ' content is left as the template's constructor provides it.
            Case "TileLargeImageCollectionAndText02"
                Dim LargeTileContent As New TileLargeImageCollectionAndText02
                LargeTileContent.ImageMain.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.ImageMain.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                LargeTileContent.ImageMain.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                LargeTileContent.ImageMain.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                LargeTileContent.ImageMain.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")
                LargeTileContent.ImageSmallCol1Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol1Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol1Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol1Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol1Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                LargeTileContent.ImageSmallCol2Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol2Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol2Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol2Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol2Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                LargeTileContent.ImageSmallCol3Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol3Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol3Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol3Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol3Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                LargeTileContent.ImageSmallCol4Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol4Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                LargeTileContent.ImageSmallCol4Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                LargeTileContent.ImageSmallCol4Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                LargeTileContent.ImageSmallCol4Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")
                largeFrame.Content = LargeTileContent

            ' List templates have three image properties, Image1 to Image3. Each takes the
            ' Small_Tile_02 set at 75, 105, 135 and 60 pixels, which makes 15 GetImage calls per
            ' branch. No Large_Tile bitmaps are used by the list templates.
            Case "TileLargeSmallImagesAndTextList01"
                Dim LargeTileContent As New TileLargeSmallImagesAndTextList01
                LargeTileContent.Image1.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image1.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image1.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image1.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image1.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                LargeTileContent.Image2.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image2.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image2.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image2.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image2.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                LargeTileContent.Image3.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image3.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image3.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image3.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image3.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                largeFrame.Content = LargeTileContent

            ' This branch has the same fill as TileLargeSmallImagesAndTextList01, using the same
            ' three Small_Tile_02 slots, with a different template type.
            Case "TileLargeSmallImagesAndTextList02"
                Dim LargeTileContent As New TileLargeSmallImagesAndTextList02
                LargeTileContent.Image1.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image1.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image1.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image1.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image1.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                LargeTileContent.Image2.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image2.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image2.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image2.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image2.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                LargeTileContent.Image3.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image3.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image3.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image3.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image3.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                largeFrame.Content = LargeTileContent

            ' This is again the three-image Small_Tile_02 fill. Only the constructed list template
            ' type changes from the branches above.
            Case "TileLargeSmallImagesAndTextList03"
                Dim LargeTileContent As New TileLargeSmallImagesAndTextList03
                LargeTileContent.Image1.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image1.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image1.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image1.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image1.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                LargeTileContent.Image2.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image2.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image2.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image2.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image2.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                LargeTileContent.Image3.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image3.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image3.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image3.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image3.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                largeFrame.Content = LargeTileContent

            ' This is the last image-bearing branch. It repeats the three-slot Small_Tile_02 fill
            ' used by the other list templates.
            Case "TileLargeSmallImagesAndTextList04"
                Dim LargeTileContent As New TileLargeSmallImagesAndTextList04
                LargeTileContent.Image1.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image1.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image1.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image1.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image1.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                LargeTileContent.Image2.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image2.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image2.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image2.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image2.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                LargeTileContent.Image3.AllResolutions.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image3.Scale100Percent.Image = GetImage("Small_Tile_02_75x75")
                LargeTileContent.Image3.Scale140Percent.Image = GetImage("Small_Tile_02_105x105")
                LargeTileContent.Image3.Scale180Percent.Image = GetImage("Small_Tile_02_135x135")
                LargeTileContent.Image3.Scale80Percent.Image = GetImage("Small_Tile_02_60x60")
                largeFrame.Content = LargeTileContent

            ' From here to the end of the Select Case the templates are text-only. Each branch
            ' just constructs the template and assigns it, setting neither images nor text.
            Case "TileLargeText01"
                Dim LargeTileContent As New TileLargeText01
                largeFrame.Content = LargeTileContent

            Case "TileLargeText02"
                Dim LargeTileContent As New TileLargeText02
                largeFrame.Content = LargeTileContent

            Case "TileLargeText03"
                Dim LargeTileContent As New TileLargeText03
                largeFrame.Content = LargeTileContent

            Case "TileLargeText04"
                Dim LargeTileContent As New TileLargeText04
                largeFrame.Content = LargeTileContent

            ' This branch is handled like the other TileLargeText cases, with nothing set between
            ' construction and assignment.
            Case "TileLargeText05"
                Dim LargeTileContent As New TileLargeText05
                largeFrame.Content = LargeTileContent

            Case "TileLargeText06"
                Dim LargeTileContent As New TileLargeText06
                largeFrame.Content = LargeTileContent

            Case "TileLargeText07"
                Dim LargeTileContent As New TileLargeText07
                largeFrame.Content = LargeTileContent

            Case "TileLargeText08"
                Dim LargeTileContent As New TileLargeText08
                largeFrame.Content = LargeTileContent

            ' The text-list templates follow the same pattern as the text templates, with no
            ' properties set before the content is assigned to the frame.
            Case "TileLargeTextList01"
                Dim LargeTileContent As New TileLargeTextList01
                largeFrame.Content = LargeTileContent

            Case "TileLargeTextList02"
                Dim LargeTileContent As New TileLargeTextList02
                largeFrame.Content = LargeTileContent

            Case "TileLargeTextList03"
                Dim LargeTileContent As New TileLargeTextList03
                largeFrame.Content = LargeTileContent
        End Select

        ' This runs after the Select Case regardless of which branch matched, and also when none
        ' did. It passes the form's _largeTile field and SmallTileImage1, not the largeFrame or
        ' template built above.
        AddSmallImages(_largeTile, SmallTileImage1)

        ' The medium frame name is derived by deleting "TileLarge" from the selected value. For
        ' example, "TileLargeImageAndText01" becomes "ImageAndText01" and "TileLargeText08"
        ' becomes "Text08". The combo is read again here instead of reusing the earlier value, so
        ' the current selection is used. The medium frame is added before the wide one.
        AddMediumFrame(cmbSelectLiveTile.SelectedItem.DataValue.ToString.Replace("TileLarge", ""))
        ' This call receives the same derived suffix as AddMediumFrame. Replace removes every
        ' occurrence of "TileLarge", and each Case label contains it exactly once, at the start,
        ' so only the prefix is dropped.
        AddWideFrame(cmbSelectLiveTile.SelectedItem.DataValue.ToString.Replace("TileLarge", ""))
    End Sub


#End Region

End Class
End Namespace
