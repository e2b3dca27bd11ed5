' Each test builds the tile-panel sample form through Run. Run switches the working folder, shows
' the form, pumps pending messages, hands over the form with its tile panel, and restores
' everything afterwards. Field reads the form's private controls by reflection. Press feeds a tile
' left-button down and up events, so its state button, close button and header drag run without
' real input. Run and Field are Friend because TileStateTests reuses them.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class SampleFormTests

    Friend Shared Function Field(Of T)(form As SampleForm, name As String) As T
        ' GetField returns Nothing for an unknown name, which makes GetValue throw
        ' NullReferenceException, and DirectCast throws if the field holds another type.
        Return DirectCast(GetType(SampleForm).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ' The form reads ..\Images\IGIcon.ico from the working folder; the test copies the icon to
    ' Images beside it and works from that folder.
    Friend Shared Sub Run(test As Action(Of SampleForm, UltraTilePanel))
        Dim previous = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images")
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Processes the messages queued while the form was shown, so the test reads controls
            ' that are already laid out.
            Application.DoEvents()
            test(form, Field(Of UltraTilePanel)(form, "ultraTilePanel1"))
        Finally
            form.Close()
            Environment.CurrentDirectory = previous
        End Try
    End Sub

    <Fact>
    Public Sub Load_FillsTheGridAndTheTiles_AndTheExplorerBarGroups()
        Run(Sub(form, panel)
                ' The grid must hold one row for each item of a fresh TestData, so the expected
                ' count comes from the data type rather than a fixed number.
                Assert.Equal(New Infragistics.Extension.Models.TestData().Count, Field(Of UltraGrid)(form, "ultraGrid1").Rows.Count)
                Assert.Equal(8, panel.Tiles.Count)
                Assert.Equal(4, panel.MaximumVisibleLargeTiles)
                Assert.Equal(TileState.Large, Field(Of UltraTile)(form, "TileCalculator").State)
                Assert.Equal(TileState.Large, Field(Of UltraTile)(form, "TileGrid").State)
                Assert.Equal(TileState.Large, Field(Of UltraTile)(form, "TileDayView").State)
                Assert.Equal(TileState.Normal, Field(Of UltraTile)(form, "TileExplorerBar").State)
                Dim bar = Field(Of UltraExplorerBar)(form, "ultraExplorerBar1")
                Assert.Equal(NavigationPaneExpansionMode.OnButtonClick, bar.NavigationPaneExpansionMode)
                ' Group 0's items need a large image. Group 1 is a control container with one
                ' combo on its first entry, and group 2 holds exactly one calculator.
                Assert.NotNull(bar.Groups(0).ItemSettings.AppearancesLarge.Appearance.Image)
                Assert.Equal(GroupStyle.ControlContainer, bar.Groups(1).Settings.Style)
                Dim combo = bar.Groups(1).Container.Controls.OfType(Of UltraComboEditor)().Single()
                Assert.Equal(0, combo.SelectedIndex)
                Assert.Equal(1, bar.Groups(2).Container.Controls.OfType(Of Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator)().Count())
            End Sub)
    End Sub

    ' Presses and lets go the left button on a tile at a point of the tile, as a click there does.
    Private Shared Sub Press(tile As UltraTile, at As Drawing.Point, Optional release As Drawing.Point? = Nothing)
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        ' OnMouseDown and OnMouseUp are protected members of Control, so they are invoked by
        ' reflection. With no release point given, the button goes up where it went down.
        GetType(Control).GetMethod("OnMouseDown", flags).Invoke(tile, {New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0)})
        Dim up = If(release, at)
        GetType(Control).GetMethod("OnMouseUp", flags).Invoke(tile, {New MouseEventArgs(MouseButtons.Left, 1, up.X, up.Y, 0)})
    End Sub

    <Fact>
    Public Sub Load_LaysTheLargeTilesOutInTheMainArea_AndTheOthersSmallAtItsRight()
        Run(Sub(form, panel)
                Dim large = Field(Of UltraTile)(form, "TileCalculator")
                Dim small = Field(Of UltraTile)(form, "TileExplorerBar")
                Assert.True(large.Width > small.Width)
                Assert.True(small.Left >= Field(Of UltraTile)(form, "TileGrid").Right)
                Dim calculator = Field(Of Control)(form, "ultraCalculator1")
                Assert.True(calculator.Parent.Width > 0 AndAlso calculator.Parent.Left = small.Left)
            End Sub)
    End Sub

    <Fact>
    Public Sub StateButton_TurnsALargeTileNormal_AndBackLarge()
        Run(Sub(form, panel)
                Dim tile = Field(Of UltraTile)(form, "TileCalculator")
                Dim small = Field(Of UltraTile)(form, "TileExplorerBar")
                ' The point 10 pixels in from the tile's top right is where the state button is
                ' pressed. The first press makes the tile Normal at the small tiles' left edge,
                ' and the second makes it Large again, left of that edge.
                Press(tile, New Drawing.Point(tile.Width - 10, 10))
                Assert.Equal(TileState.Normal, tile.State)
                Assert.Equal(small.Left, tile.Left)
                Press(tile, New Drawing.Point(tile.Width - 10, 10))
                Assert.Equal(TileState.Large, tile.State)
                Assert.True(tile.Left < small.Left)
            End Sub)
    End Sub

    <Fact>
    Public Sub DraggingAHeaderOntoAnotherTile_SwapsTheirPlaces()
        Run(Sub(form, panel)
                Dim tile = Field(Of UltraTile)(form, "TileCalculator")
                Dim other = Field(Of UltraTile)(form, "TileGrid")
                Dim before = other.Location
                ' The release point is in the dragged tile's coordinates: the other tile's offset
                ' plus 20 by 50, so it lands inside the other tile. After the swap the dragged
                ' tile takes the other's old location, and the other tile moves to index 0 of the
                ' panel's tile list.
                Press(tile, New Drawing.Point(20, 10), New Drawing.Point(other.Left - tile.Left + 20, other.Top - tile.Top + 50))
                Assert.Equal(before, tile.Location)
                Assert.Same(other, panel.Tiles(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub TileHeaderCombo_OffersTheHeaderPositions_AndSetsTheChosenOne()
        Run(Sub(form, panel)
                Dim combo = Field(Of UltraComboEditor)(form, "cmbTileHeaders")
                ' There is one combo item for each TileHeaderPosition value, and combo index 2
                ' gives enum value 2, so the items follow the enum's numeric order.
                Assert.Equal([Enum].GetValues(GetType(TileHeaderPosition)).Length, combo.Items.Count)
                Assert.Equal(CType(0, TileHeaderPosition), panel.TileSettings.HeaderPosition)
                combo.SelectedIndex = 2
                Assert.Equal(CType(2, TileHeaderPosition), panel.TileSettings.HeaderPosition)
                ' The header moves under the tile: the grid fills the tile above it.
                Dim grid = Field(Of UltraGrid)(form, "ultraGrid1")
                ' With the header at the bottom, 20 pixels of the parent's client height stay
                ' below the grid.
                Assert.Equal(grid.Parent.ClientSize.Height - 20, grid.Bottom)
            End Sub)
    End Sub

    <Fact>
    Public Sub LargeTilesCombo_SetsTheMaximumVisibleLargeTiles()
        Run(Sub(form, panel)
                Dim combo = Field(Of UltraComboEditor)(form, "cmbMultipleLargeTiles")
                ' Index 1 gives a limit of 2 and index 2 a limit of 3, so each item's value is its
                ' index plus one; the load value is 4.
                combo.SelectedIndex = 1
                Assert.Equal(2, panel.MaximumVisibleLargeTiles)
                combo.SelectedIndex = 2
                Assert.Equal(3, panel.MaximumVisibleLargeTiles)
            End Sub)
    End Sub

    <Fact>
    Public Sub LargeTilesCombo_WithTextThatIsNoNumber_KeepsTheLimit()
        Run(Sub(form, panel)
                Dim combo = Field(Of UltraComboEditor)(form, "cmbMultipleLargeTiles")
                ' Clearing the choice leaves empty text, which is no number and is ignored.
                combo.SelectedIndex = -1
                ' The limit stays at its load value of 4.
                Assert.Equal(4, panel.MaximumVisibleLargeTiles)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseButtonsCheckBox_FlipsTheTilesCloseButtons()
        Run(Sub(form, panel)
                Dim check = Field(Of UltraCheckEditor)(form, "chkShowCloseButtons")
                Assert.Equal(DefaultableBoolean.Default, panel.TileSettings.ShowCloseButton)
                check.Checked = True
                Assert.Equal(DefaultableBoolean.True, panel.TileSettings.ShowCloseButton)
                Dim tile = Field(Of UltraTile)(form, "TileGrid")
                ' With close buttons on, the press 10 pixels in from the grid tile's top right
                ' hits its close button and hides the tile.
                Press(tile, New Drawing.Point(tile.Width - 10, 10))
                Assert.False(tile.Visible)
                ' The two large tiles left now share the main area side by side.
                Assert.Equal(Field(Of UltraTile)(form, "TileCalculator").Top, Field(Of UltraTile)(form, "TileDayView").Top)
                check.Checked = False
                Assert.Equal(DefaultableBoolean.False, panel.TileSettings.ShowCloseButton)
            End Sub)
    End Sub

End Class
