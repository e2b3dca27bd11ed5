' Drives the live tile sample form through its own controls and private members, which it reaches
' by reflection, and checks the tiles, groups, sizes and painting that result. xUnit builds a new
' instance for each test, so each test gets its own freshly shown form, and Dispose stops the
' form's dispatcher timer before closing it. Field reads private fields and Ctl reads the
' designer's control properties. ClickButton, PickLiveTile and ClickTile act on the form the way a
' user would, so the form's own handlers do the work. The painting checks render the view to a
' bitmap and find each tile's rectangle in the view's element tree.
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinLiveTileView
Imports Xunit

Public Class SampleFormTests
    Implements IDisposable

    ''' <summary>
    ''' Covers public and non-public instance members, so one lookup finds both the WithEvents
    ''' control properties and the private fields.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private ReadOnly form As Global.LiveTileView.SampleForm

    Public Sub New()
        form = New Global.LiveTileView.SampleForm()
        form.Show()
        ' DoEvents lets Load and the first layout finish before any test reads groups, labels or
        ' tile rectangles.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped before Close so that its Tick cannot run against the closed form.
        ' TryCast gives Nothing when the field holds no timer, and then only the form is closed.
        Dim timer = TryCast(Field("_timer"), System.Windows.Threading.DispatcherTimer)
        If timer IsNot Nothing Then timer.Stop()
        form.Close()
    End Sub

    Private Function Field(name As String) As Object
        ' GetField returns Nothing for a name it cannot find, so a misspelled name fails with a
        ' NullReferenceException rather than an assertion message.
        Return GetType(Global.LiveTileView.SampleForm).GetField(name, Instance).GetValue(form)
    End Function

    ' A control of the form (its WithEvents property).
    Private Function Ctl(Of T As Control)(name As String) As T
        ' The lookup is by property, not by field. DirectCast throws InvalidCastException if the
        ' control is not a T.
        Return DirectCast(GetType(Global.LiveTileView.SampleForm).GetProperty(name, Instance).GetValue(form), T)
    End Function

    Private ReadOnly Property View As UltraLiveTileView
        Get
            Return Ctl(Of UltraLiveTileView)("ultraLiveTileView1")
        End Get
    End Property

    Private ReadOnly Property Samples As TileGroup
        Get
            ' Looks the group up by its string key in the view's Groups collection.
            Return View.Groups("Tile Samples")
        End Get
    End Property

    Private Sub ClickTile(tile As TileBase)
        ' OnTileClick is the view's protected raiser for its tile-click event. Invoking it runs
        ' the form's click handling for the tile without the tile having to be under the pointer.
        GetType(UltraLiveTileView).GetMethod("OnTileClick", Instance).Invoke(View, {New TileClickEventArgs(tile)})
    End Sub

    Private Sub ClickButton(name As String)
        Ctl(Of UltraButton)(name).PerformClick()
    End Sub

    Private Sub PickLiveTile(template As String)
        Dim combo = Ctl(Of UltraComboEditor)("cmbSelectLiveTile")
        ' Setting SelectedItem fires the combo's selection change, and that is what makes the form
        ' add a live tile. First throws if no item's DataValue matches the template name.
        combo.SelectedItem = combo.Items.Cast(Of ValueListItem)().First(Function(i) CStr(i.DataValue) = template)
    End Sub

    <Fact>
    Public Sub Load_FillsTheTileSamplesGroup_AtOneHundredPercent()
        ' The expected generated keys end in the tile's position. For example, the fifth tile, a
        ' large one, is Tile SamplesLarge5, and a static tile added as the ninth becomes Tile
        ' SamplesStatic9.
        Assert.Equal({"Google Chrome", "Firefox", "Internet Explorer", "Photos", "Tile SamplesLarge5", "Tile SamplesMedium6", "LT_Wide_Image_Collection", "Tile SamplesWide8"},
                     Samples.Tiles.Select(Function(t) t.Key).ToArray())
        Assert.Equal(ResolutionScale.Scale100Percent, View.ResolutionScale)
        Assert.Equal("1", Ctl(Of UltraLabel)("lblGroupCount").Text)
        Assert.False(Ctl(Of UltraButton)("btnBackToTileView").Enabled)
        Assert.NotNull(Ctl(Of UltraButton)("btnBackToTileView").Appearance.Image)
        ' 56 is the number of template names the form loads into the live-tile list.
        Assert.Equal(56, Ctl(Of UltraComboEditor)("cmbSelectLiveTile").Items.Count)
    End Sub

    <Fact>
    Public Sub AddAndRemoveGroup_ChangeTheGroupsAndTheirCount()
        ClickButton("btnAddGroup")
        Assert.Equal(2, View.Groups.Count)
        Assert.Equal("Group 2", View.Groups(1).Text)
        Assert.Equal("2", Ctl(Of UltraLabel)("lblGroupCount").Text)
        ' Two removals take away both the added group and the starting one, so the view ends with
        ' no groups and the label shows 0.
        ClickButton("btnRemoveGroup")
        ClickButton("btnRemoveGroup")
        Assert.Equal(0, View.Groups.Count)
        Assert.Equal("0", Ctl(Of UltraLabel)("lblGroupCount").Text)
        ' With no group left, adding or removing a tile does nothing.
        ClickButton("btnAddStaticTile")
        ClickButton("btnRemoveLastTile")
        ' The form's current-group field is still Nothing after both tile buttons, so neither
        ' button found a group to put back into it.
        Assert.Null(Field("_tileGroup"))
    End Sub

    <Fact>
    Public Sub AddStaticTile_AndRemoveLastTile_WorkOnTheGroup()
        ClickButton("btnAddStaticTile")
        ' Assert.IsType checks the exact type and also returns the tile typed as StaticTile.
        Dim added = Assert.IsType(Of StaticTile)(Samples.Tiles.Last())
        Assert.Equal("Tile SamplesStatic9", added.Key)
        Assert.StartsWith("FEEL FREE TO EXPLORE", added.DefaultView.Text)
        ClickButton("btnRemoveLastTile")
        ClickButton("btnRemoveLastTile")
        ' The group holds 8 + 1 − 2 = 7 tiles: the added static tile and the last original tile
        ' are removed, which leaves the image collection tile last.
        Assert.Equal(7, Samples.Tiles.Count)
        Assert.Equal("LT_Wide_Image_Collection", Samples.Tiles.Last().Key)
    End Sub

    <Fact>
    Public Sub LiveTileList_AddsALiveTileOfThePickedTemplate()
        ' Each pick appends one live tile whose size follows the template. Its frames of that size
        ' hold content of the picked template type.
        PickLiveTile("TileMediumText01")
        Dim medium = DirectCast(Samples.Tiles.Last(), LiveTile)
        Assert.Equal(TileSize.Medium, medium.CurrentSize)
        Assert.Contains(medium.DefaultView.MediumFrames.Cast(Of LiveTileFrameMedium)(), Function(f) TypeOf f.Content Is TileMediumText01)

        PickLiveTile("TileWideSmallImageAndText02")
        Dim wide = DirectCast(Samples.Tiles.Last(), LiveTile)
        Assert.Equal(TileSize.Wide, wide.CurrentSize)
        Assert.Contains(wide.DefaultView.WideFrames.Cast(Of LiveTileFrameWide)(), Function(f) TypeOf f.Content Is TileWideSmallImageAndText02)

        PickLiveTile("TileLargeText08")
        Dim large = DirectCast(Samples.Tiles.Last(), LiveTile)
        Assert.Equal(TileSize.Large, large.CurrentSize)
        Assert.Contains(large.DefaultView.LargeFrames.Cast(Of LiveTileFrameLarge)(), Function(f) TypeOf f.Content Is TileLargeText08)
        ' 8 starting tiles plus the 3 picked live tiles give 11.
        Assert.Equal(11, Samples.Tiles.Count)
    End Sub

    ' The view as it paints itself.
    Private Function Drawn() As Bitmap
        ' The bitmap matches the view's size, so the view-coordinate rectangles from TileRect can
        ' index its pixels directly. The caller disposes the bitmap.
        Dim bitmap As New Bitmap(View.Width, View.Height)
        View.DrawToBitmap(bitmap, New Rectangle(Point.Empty, View.Size))
        Return bitmap
    End Function

    ' Where the view shows the tile (its tile element), or Nothing when it is not laid out.
    Private Function TileRect(tile As TileBase) As Rectangle?
        ' A removed tile, or one that is not laid out, has no child element here, so the loop ends
        ' without a match and the function returns Nothing.
        For Each element As UIElements.TileUIElement In View.UIElement.ChildElements
            If element.Tile Is tile Then Return element.Rect
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ResolutionList_SetsTheResolutionScale_AndSizesTheTiles()
        Dim combo = Ctl(Of UltraComboEditor)("cmbSelectTileResolution")
        Dim chrome = Samples.Tiles("Google Chrome")
        Dim large = Samples.Tiles("Tile SamplesLarge5")
        ' At 100% a medium tile is 150 pixels square. Index 3 is 180%, giving 150 × 1.8 = 270 for
        ' the medium tile and 310 × 1.8 = 558 for the large one. Index 0 is 80%, giving 150 × 0.8
        ' = 120.
        Assert.Equal(New Size(150, 150), TileRect(chrome).Value.Size)
        combo.SelectedIndex = 3
        Assert.Equal(ResolutionScale.Scale180Percent, View.ResolutionScale)
        Assert.Equal(New Size(270, 270), TileRect(chrome).Value.Size)
        Assert.Equal(New Size(558, 558), TileRect(large).Value.Size)
        combo.SelectedIndex = 0
        Assert.Equal(ResolutionScale.Scale80Percent, View.ResolutionScale)
        Assert.Equal(New Size(120, 120), TileRect(chrome).Value.Size)
    End Sub

    <Fact>
    Public Sub AddedGroupAndTile_ShowAtOnce_AndARemovedTileGoes()
        Dim paints = 0
        ' Counting Paint events shows that the view repaints by itself after each button, without
        ' the test invalidating it.
        AddHandler View.Paint, Sub(sender, e) paints += 1
        ClickButton("btnAddGroup")
        ClickButton("btnAddStaticTile")
        Application.DoEvents()
        Assert.True(paints > 0)
        ' The new tile is the first tile of the second group, so the static-tile button adds to
        ' the most recently added group.
        Dim added = View.Groups(1).Tiles(0)
        Using drawn = Me.Drawn()
            ' The new tile is scrolled into view and painted in its colour.
            Dim bounds = TileRect(added).Value
            Assert.True(View.ClientRectangle.Contains(bounds))
            ' The pixel is taken at the tile's horizontal centre, 4 pixels above its bottom edge,
            ' and is compared by ARGB value with the tile colour.
            Assert.Equal(Color.FromArgb(69, 69, 69).ToArgb(), drawn.GetPixel(bounds.X + bounds.Width \ 2, bounds.Bottom - 4).ToArgb())
        End Using
        ' The counter is reset so that only paints caused by the removal count. After the removal
        ' the tile has no element, so TileRect gives Nothing.
        paints = 0
        ClickButton("btnRemoveLastTile")
        Application.DoEvents()
        Assert.True(paints > 0)
        Assert.Null(TileRect(added))
    End Sub

    <Fact>
    Public Sub WeatherTile_ShowsItsTemplateTexts()
        ' The medium weather tile's first frame is a TileMediumText01 with a heading and three body lines; the tile
        ' shows them (light text on its red) as lines, not just its key.
        Dim bounds = TileRect(Samples.Tiles("Tile SamplesMedium6")).Value
        Dim lines = 0
        Using drawn = Me.Drawn()
            Dim inLine = False
            ' Scans rows inside a 2-pixel inset of the tile. A row counts as light if any pixel's
            ' brightness is above 0.8, and each change from a dark row to a light row starts a new
            ' line. For example, rows dark, light, light, dark, light give 2 lines.
            For y = bounds.Top + 2 To bounds.Bottom - 3
                Dim light = False
                For x = bounds.Left + 2 To bounds.Right - 3
                    If drawn.GetPixel(x, y).GetBrightness() > 0.8F Then light = True : Exit For
                Next
                If light AndAlso Not inLine Then lines += 1
                inLine = light
            Next
        End Using
        ' The count is passed as the message, so a failure shows how many lines were found.
        Assert.True(lines >= 3, lines.ToString())
    End Sub

    <Fact>
    Public Sub PhotosTile_SwapsItsImageOnEachClick()
        Dim photos = DirectCast(Samples.Tiles("Photos"), StaticTile)
        ClickTile(photos)
        ' After the first click the 100% image of the default view and the 80% small image are the
        ' same object, with Expanded scaling. The second click replaces it.
        Dim caribbean = photos.DefaultView.Image.Scale100Percent.Image
        Assert.NotNull(caribbean)
        Assert.Same(caribbean, photos.SmallImage.Scale80Percent.Image)
        Assert.Equal(ImageScaling.Expanded, photos.DefaultView.Image.Scaling)
        ClickTile(photos)
        Assert.NotSame(caribbean, photos.DefaultView.Image.Scale100Percent.Image)
        Assert.True(CBool(Field("_photoSwitch")))
    End Sub

    <Fact>
    Public Sub PhotoCollectionTile_ShowsTheSlideShow_AndBackReturnsToTheTiles()
        ' Clicking the image collection tile hides the view and moves the form's picture box into
        ' the centre panel. It also disables the tile options and enables the back button.
        ClickTile(Samples.Tiles("LT_Wide_Image_Collection"))
        Dim box = DirectCast(Field("_pictureBox"), PictureBox)
        Assert.False(View.Visible)
        Assert.Same(Ctl(Of UltraPanel)("PanelCenter").ClientArea, box.Parent)
        Assert.False(Ctl(Of UltraGroupBox)("gbxTileOptions").Enabled)
        Assert.True(Ctl(Of UltraButton)("btnBackToTileView").Enabled)
        ' The slide show's first tick puts up the first photo (the WPF dispatcher timer doesn't tick under Mono).
        GetType(Global.LiveTileView.SampleForm).GetMethod("TimerTick", Instance).Invoke(form, {Nothing, EventArgs.Empty})
        Assert.NotNull(box.Image)

        ClickButton("btnBackToTileView")
        Assert.True(View.Visible)
        ' Back detaches the picture box from its parent instead of only hiding it, and puts the
        ' enabled states back as they were before.
        Assert.Null(box.Parent)
        Assert.True(Ctl(Of UltraGroupBox)("gbxTileOptions").Enabled)
        Assert.False(Ctl(Of UltraButton)("btnBackToTileView").Enabled)
    End Sub

    <Fact>
    Public Sub Selection_KeepsTheSelectedLiveTiles()
        Dim medium = Samples.Tiles("Tile SamplesMedium6")
        View.SelectedTiles.Add(medium)
        View.SelectedTiles.Add(Samples.Tiles("Photos"))
        ' The protected raiser is invoked with the view's current selection, so the form's
        ' selection handler runs and sees both tiles.
        GetType(UltraLiveTileView).GetMethod("OnTileSelectionChanged", Instance).Invoke(View, {New TileSelectionChangedEventArgs(View.SelectedTiles)})
        ' The static Photos tile is no live tile, so only the medium tile is kept.
        Assert.Equal({medium}, DirectCast(Field("_selectedTiles"), List(Of LiveTile)).Cast(Of TileBase)().ToArray())
    End Sub

    <Fact>
    Public Sub CollapsingTheView_ReappliesTheGroupColours()
        ClickButton("btnAddGroup")
        Dim added = View.Groups(1)
        added.Appearance.Normal.BackColor = Color.Red
        View.Expanded = False
        ' A colour set by hand on the group is replaced when Expanded goes False, so collapsing
        ' the view reapplies the form's group colours.
        Assert.NotEqual(Color.Red, added.Appearance.Normal.BackColor)
    End Sub

End Class
