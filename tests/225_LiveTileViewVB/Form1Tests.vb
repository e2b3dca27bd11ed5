' Tests for the live tile view form. xUnit builds a new instance of this class for each test, so
' the constructor gives every test a freshly shown Form1 created from the sample's output folder.
' Dispose stops the slide-show timer, closes the form and restores the working directory. Field
' reads private form state by reflection, and ClickTile raises the view's tile click as if the
' user had clicked. Samples is the "Tile Samples" group, and TileRect finds the rectangle a tile
' is drawn in. The tests cover the starting tiles, the group and tile buttons, the template and
' resolution lists, zooming, the photo tiles, selection and group colours.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinLiveTileView
Imports LiveTileViewVB
Imports Xunit

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Covers both private and public instance members, so one set of flags serves every reflective
    ''' lookup in these tests.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' The field initializer runs before the constructor changes the directory, so this keeps the
    ''' directory that Dispose puts back.
    ''' </summary>
    Private ReadOnly previousDirectory As String = Environment.CurrentDirectory
    Private ReadOnly form As Form1

    Public Sub New()
        ' The form loads its images relative to the sample's folder, where its build put them.
        Environment.CurrentDirectory = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Samples", "bin", "225_LiveTileViewVB"))
        ' The form must be created after the directory change, because loading it reads the image
        ' files.
        form = New Form1()
        form.Show()
        ' Lets the load and the first layout run, so the tile elements exist before a test reads
        ' them.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' TryCast yields Nothing if the field holds no DispatcherTimer. When a timer is there, it
        ' is stopped before the form closes so the slide show stops ticking after the test.
        Dim timer = TryCast(Field("_timer"), System.Windows.Threading.DispatcherTimer)
        If timer IsNot Nothing Then timer.Stop()
        form.Close()
        Environment.CurrentDirectory = previousDirectory
    End Sub

    Private Function Field(name As String) As Object
        ' GetField returns Nothing for an unknown name, and GetValue then throws, so a renamed
        ' field makes the test fail.
        Return GetType(Form1).GetField(name, Instance).GetValue(form)
    End Function

    Private Sub ClickTile(tile As TileBase)
        ' Calls the view's protected OnTileClick with the tile's event args, which raises
        ' TileClick to the form's handler just as a real click would.
        GetType(UltraLiveTileView).GetMethod("OnTileClick", Instance).Invoke(form.UltraLiveTileView1, {New TileClickEventArgs(tile)})
    End Sub

    Private ReadOnly Property Samples As TileGroup
        Get
            ' The group is looked up by its key, which here equals its text.
            Return form.UltraLiveTileView1.Groups("Tile Samples")
        End Get
    End Property

    <Fact>
    Public Sub Load_FillsTheTileSamplesGroup_AtOneHundredPercent()
        Assert.Equal("Tile Samples", Samples.Text)
        ' The generated keys join the group text, the size and the tile's position, so Large_5,
        ' Medium_6 and Wide_8 are the fifth, sixth and eighth tiles.
        Assert.Equal({"Google Chrome", "Firefox", "Internet Explorer", "Photos", "Tile Samples_Large_5", "Tile Samples_Medium_6", "LT_Wide_Image_Collection", "Tile Samples_Wide_8"},
                     Samples.Tiles.Select(Function(t) t.Key).ToArray())
        Assert.Equal(ResolutionScale.Scale100Percent, form.UltraLiveTileView1.ResolutionScale)
        ' The label shows the count of groups as text.
        Assert.Equal("1", form.lblGroupCount.Text)
        Assert.False(form.btnBackToTileView.Enabled)
        Dim wide = DirectCast(Samples.Tiles("LT_Wide_Image_Collection"), LiveTile)
        ' The image-collection tile has one wide frame and five medium frames, and its wide frame
        ' holds the image collection content.
        Assert.Equal(1, wide.DefaultView.WideFrames.Count)
        Assert.Equal(5, wide.DefaultView.MediumFrames.Count)
        Assert.IsType(Of TileWideImageCollection)(wide.DefaultView.WideFrames(0).Content)
    End Sub

    <Fact>
    Public Sub AddAndRemoveGroup_ChangeTheGroupsAndTheirCount()
        form.btnAddGroup.PerformClick()
        Assert.Equal(2, form.UltraLiveTileView1.Groups.Count)
        ' A new group's text is "Group " followed by the new count of groups.
        Assert.Equal("Group 2", form.UltraLiveTileView1.Groups(1).Text)
        Assert.Equal("2", form.lblGroupCount.Text)
        form.btnRemoveGroup.PerformClick()
        Assert.Equal(1, form.UltraLiveTileView1.Groups.Count)
        Assert.Equal("1", form.lblGroupCount.Text)
    End Sub

    <Fact>
    Public Sub AddStaticTile_AndRemoveLastTile_WorkOnTheLastGroup()
        form.btnAddStaticTile.PerformClick()
        Dim added = Assert.IsType(Of StaticTile)(Samples.Tiles.Last())
        ' The added static tile is the ninth tile in the group, so its key ends in _9.
        Assert.Equal("Tile Samples_Static_9", added.Key)
        Assert.Equal("Static Tile", added.DefaultView.Text)
        form.btnRemoveLastTile.PerformClick()
        ' The first removal takes out the static tile and the second takes out Tile
        ' Samples_Wide_8. That leaves seven tiles, ending with LT_Wide_Image_Collection.
        form.btnRemoveLastTile.PerformClick()
        Assert.Equal(7, Samples.Tiles.Count)
        Assert.Equal("LT_Wide_Image_Collection", Samples.Tiles.Last().Key)
    End Sub

    <Fact>
    Public Sub TileList_AddsALiveTileOfThePickedTemplate()
        Dim combo = form.ultraComboEditor_TileSelection
        ' Setting Value alone adds the tile, with no click needed. The three picks in this test
        ' take the group from 8 tiles to 11.
        combo.Value = "TileMediumText01"
        Dim medium = DirectCast(Samples.Tiles.Last(), LiveTile)
        Assert.Equal(TileSize.Medium, medium.CurrentSize)
        Assert.IsType(Of TileMediumText01)(medium.DefaultView.MediumFrames.Last().Content)

        combo.Value = "TileWideSmallImageAndText02"
        Dim wide = DirectCast(Samples.Tiles.Last(), LiveTile)
        Assert.Equal(TileSize.Wide, wide.CurrentSize)
        ' The picked content only needs to be among the wide frames; the test does not check how
        ' many frames there are.
        Assert.Contains(wide.DefaultView.WideFrames.Cast(Of LiveTileFrameWide)(), Function(f) TypeOf f.Content Is TileWideSmallImageAndText02)

        combo.Value = "TileLargeText08"
        Dim large = DirectCast(Samples.Tiles.Last(), LiveTile)
        Assert.Equal(TileSize.Large, large.CurrentSize)
        Assert.Contains(large.DefaultView.LargeFrames.Cast(Of LiveTileFrameLarge)(), Function(f) TypeOf f.Content Is TileLargeText08)
        Assert.Equal(11, Samples.Tiles.Count)
    End Sub

    <Fact>
    Public Sub ResolutionList_SetsTheResolutionScale_AndSizesTheTiles()
        ' The list's values are percentages given as text.
        form.ultraComboTileResolution.Value = "180"
        Assert.Equal(ResolutionScale.Scale180Percent, form.UltraLiveTileView1.ResolutionScale)
        ' At 180 percent a medium tile is 270 by 270, which is 150 by 150 times 1.8. At 80 percent
        ' a wide tile is 248 by 120, which is 310 by 150 times 0.8.
        Assert.Equal(New Size(270, 270), TileRect(Samples.Tiles("Google Chrome")).Size)
        form.ultraComboTileResolution.Value = "80"
        Assert.Equal(ResolutionScale.Scale80Percent, form.UltraLiveTileView1.ResolutionScale)
        Assert.Equal(New Size(248, 120), TileRect(Samples.Tiles("Tile Samples_Wide_8")).Size)
    End Sub

    ' Where the view shows the tile (its tile element).
    Private Function TileRect(tile As TileBase) As Rectangle
        ' Only the direct children of the view's main element are searched, and Single throws
        ' unless exactly one tile element draws the tile.
        Return form.UltraLiveTileView1.UIElement.ChildElements.Cast(Of UIElements.TileUIElement)().Single(Function(e) e.Tile Is tile).Rect
    End Function

    <Fact>
    Public Sub ZoomButton_CollapsesTheView_AndAClickOnATileExpandsIt()
        Dim view = form.UltraLiveTileView1
        Dim changes = 0
        ' Counts every expanded-state change, so one collapse followed by one expand must give 2.
        AddHandler view.ExpandedStateChanged, Sub(sender, e) changes += 1
        Dim medium = TileRect(Samples.Tiles("Google Chrome")).Size
        ' The zoom button sits in the view's bottom right corner.
        Dim click = GetType(Control).GetMethod("OnMouseClick", Instance)
        ' The click lands 12 pixels in from the client area's right and bottom edges. It goes
        ' through Control's protected OnMouseClick, as though the mouse had raised it.
        click.Invoke(view, {New MouseEventArgs(MouseButtons.Left, 1, view.ClientSize.Width - 12, view.ClientSize.Height - 12, 0)})
        Assert.False(view.Expanded)
        Dim collapsed = TileRect(Samples.Tiles("Google Chrome"))
        ' When collapsed, the tile is drawn at less than half its medium width.
        Assert.True(collapsed.Width < medium.Width \ 2)
        ' Clicks one pixel inside the collapsed tile's top left corner.
        click.Invoke(view, {New MouseEventArgs(MouseButtons.Left, 1, collapsed.X + 1, collapsed.Y + 1, 0)})
        Assert.True(view.Expanded)
        Assert.Equal(2, changes)
    End Sub

    <Fact>
    Public Sub PhotosTile_SwapsItsImageOnEachClick()
        Dim photos = DirectCast(Samples.Tiles("Photos"), StaticTile)
        ' Images are compared by reference, so a new image object counts as a swap.
        Dim before = photos.DefaultView.Image.Scale100Percent.Image
        ClickTile(photos)
        Dim caribbean = photos.DefaultView.Image.Scale100Percent.Image
        Assert.NotSame(before, caribbean)
        ' After the first click, the small image's 80 percent image is the same object as the
        ' default view's 100 percent image.
        Assert.Same(caribbean, photos.SmallImage.Scale80Percent.Image)
        Assert.Equal(ImageScaling.No, photos.DefaultView.Image.Scaling)
        ClickTile(photos)
        Assert.NotSame(caribbean, photos.DefaultView.Image.Scale100Percent.Image)
        ' After two clicks, the private _photoSwitch field is True.
        Assert.True(CBool(Field("_photoSwitch")))
    End Sub

    <Fact>
    Public Sub PhotoCollectionTile_ShowsTheSlideShow_AndBackReturnsToTheTiles()
        ClickTile(Samples.Tiles("LT_Wide_Image_Collection"))
        Dim box = DirectCast(Field("_pictureBox"), PictureBox)
        ' Clicking the tile hides the view, puts the picture box into the split container's second
        ' panel and enables the back button, with four images ready.
        Assert.False(form.UltraLiveTileView1.Visible)
        Assert.Same(form.SplitContainer1.Panel2, box.Parent)
        Assert.True(form.btnBackToTileView.Enabled)
        Assert.Equal(4, DirectCast(Field("_imagesForPictureBox"), List(Of Image)).Count)
        ' The slide show's first tick puts up the first photo.
        GetType(Form1).GetMethod("TimerTick", Instance).Invoke(form, {Nothing, EventArgs.Empty})
        ' TimerTick is called directly with a Nothing sender, so the test does not have to wait
        ' for the timer.
        Assert.NotNull(box.Image)

        form.btnBackToTileView.PerformClick()
        Assert.True(form.UltraLiveTileView1.Visible)
        ' Going back detaches the picture box from the panel, leaving its Parent Nothing.
        Assert.Null(box.Parent)
        Assert.False(form.btnBackToTileView.Enabled)
    End Sub

    <Fact>
    Public Sub RightClickSelection_KeepsTheSelectedLiveTiles()
        Dim medium = Samples.Tiles("Tile Samples_Medium_6")
        form.UltraLiveTileView1.SelectedTiles.Add(medium)
        form.UltraLiveTileView1.SelectedTiles.Add(Samples.Tiles("Photos"))
        ' Adding tiles to SelectedTiles does not by itself reach the form here, so the protected
        ' selection-changed method is called with the current selection.
        GetType(UltraLiveTileView).GetMethod("OnTileSelectionChanged", Instance).Invoke(form.UltraLiveTileView1, {New TileSelectionChangedEventArgs(form.UltraLiveTileView1.SelectedTiles)})
        ' The static Photos tile is no live tile, so only the medium tile is kept.
        Assert.Equal({medium}, DirectCast(Field("_selectedTiles"), List(Of LiveTile)).Cast(Of TileBase)().ToArray())
    End Sub

    <Fact>
    Public Sub CollapsingTheView_ReappliesTheGroupColours()
        form.btnAddGroup.PerformClick()
        Dim added = form.UltraLiveTileView1.Groups(1)
        added.Appearance.Normal.BackColor = Color.Red
        ' Collapsing the view sets each group's normal back colour to RGB 30, 30, 30, which
        ' overwrites the red set just before.
        form.UltraLiveTileView1.Expanded = False
        Assert.Equal(Color.FromArgb(30, 30, 30), added.Appearance.Normal.BackColor)
    End Sub

End Class
