' Builds the tiles shown in a live tile view. AddStaticTile creates a new medium static tile in
' the current group with a dark grey look and a people icon, and InitializeStaticTiles gives an
' existing static tile the same look with any icon prefix. AddInitialLiveTileMedium and
' AddInitialLiveTileWide each call InitializeLiveTileViews first, then fill the default view of
' _mediumTile or _wideTile with frames that each show for three seconds. The shared field
' _tileView holds the view being filled, and _dayOfWeek carries a day offset from one weather
' frame to the next. Image paths are built as ImagePath plus a name prefix plus a size suffix, so
' each of these files must exist, because the Bitmap constructor throws when a file is missing.
Imports System.Globalization
Imports Infragistics.Win.UltraWinLiveTileView

Partial Public Class Form1
    Inherits Form

#Region "Members"

#End Region ' Members

#Region "Methods"

#Region "Add the static Tiles"

    Public Sub AddStaticTile()
        ' With no current group, nothing is created and the call has no effect.
        If _tileGroup Is Nothing Then Return

        ' The key is the group key, then a resource string, then the tile count plus one. For
        ' example, a group that already holds 3 tiles gets a key ending in "4". Invariant culture
        ' keeps the digits the same on every locale.
        Dim tile As StaticTile = _tileGroup.Tiles.AddStaticTile(_tileGroup.Key + My.Resources.Tile_Static + (_tileGroup.Tiles.Count + 1).ToString(CultureInfo.InvariantCulture))

        tile.DefaultView.Text = My.Resources.Tile_Static_Text

        tile.CurrentSize = TileSize.Medium

        ' These colour values match the ones in InitializeStaticTiles, so new static tiles look
        ' like the existing ones.
        tile.Appearance.Normal.BackColor = Color.FromArgb(69, 69, 69)
        tile.Appearance.Normal.BackColor2 = Color.FromArgb(85, 85, 85)
        tile.Appearance.Normal.BorderColor = Color.FromArgb(125, 125, 125)

        tile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
        tile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

        ' AllResolutions and the 100% slot share the 75px file. The other slots scale that base:
        ' 75×1.4=105, 75×1.8=135, 75×0.8=60.
        tile.DefaultView.Image.AllResolutions.Image = New Bitmap($"{ImagePath}people-75x75.png")
        tile.DefaultView.Image.Scale100Percent.Image = New Bitmap($"{ImagePath}people-75x75.png")
        tile.DefaultView.Image.Scale140Percent.Image = New Bitmap($"{ImagePath}people-105x105.png")
        tile.DefaultView.Image.Scale180Percent.Image = New Bitmap($"{ImagePath}people-135x135.png")
        tile.DefaultView.Image.Scale80Percent.Image = New Bitmap($"{ImagePath}people-60x60.png")

        ' The small image follows the same scaling from a 40px base: 40×1.4=56, 40×1.8=72,
        ' 40×0.8=32.
        tile.SmallImage.AllResolutions.Image = New Bitmap($"{ImagePath}people-40x40.png")
        tile.SmallImage.Scale100Percent.Image = New Bitmap($"{ImagePath}people-40x40.png")
        tile.SmallImage.Scale140Percent.Image = New Bitmap($"{ImagePath}people-56x56.png")
        tile.SmallImage.Scale180Percent.Image = New Bitmap($"{ImagePath}people-72x72.png")
        tile.SmallImage.Scale80Percent.Image = New Bitmap($"{ImagePath}people-32x32.png")

        ' The collapsed image reuses the 32px file from the 80% small-image slot.
        tile.CollapsedImage.Image = New Bitmap($"{ImagePath}people-32x32.png")
    End Sub

    ''' <summary>
    ''' iconName is joined straight to the size suffix with no separator. It must therefore end with
    ''' its own separator: "people-" gives "people-75x75.png".
    ''' </summary>
    Public Sub InitializeStaticTiles(ByVal staticTile As StaticTile, ByVal iconName As String)
        staticTile.Appearance.Normal.BackColor = Color.FromArgb(69, 69, 69)
        staticTile.Appearance.Normal.BackColor2 = Color.FromArgb(85, 85, 85)
        staticTile.Appearance.Normal.BorderColor = Color.FromArgb(125, 125, 125)

        staticTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
        staticTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

        staticTile.DefaultView.Image.AllResolutions.Image = New Bitmap(ImagePath & iconName & "75x75.png")
        staticTile.DefaultView.Image.Scale100Percent.Image = New Bitmap(ImagePath & iconName & "75x75.png")
        staticTile.DefaultView.Image.Scale140Percent.Image = New Bitmap(ImagePath & iconName & "105x105.png")
        staticTile.DefaultView.Image.Scale180Percent.Image = New Bitmap(ImagePath & iconName & "135x135.png")
        staticTile.DefaultView.Image.Scale80Percent.Image = New Bitmap(ImagePath & iconName & "60x60.png")

        staticTile.SmallImage.AllResolutions.Image = New Bitmap(ImagePath & iconName & "40x40.png")
        staticTile.SmallImage.Scale100Percent.Image = New Bitmap(ImagePath & iconName & "40x40.png")
        staticTile.SmallImage.Scale140Percent.Image = New Bitmap(ImagePath & iconName & "56x56.png")
        staticTile.SmallImage.Scale180Percent.Image = New Bitmap(ImagePath & iconName & "72x72.png")
        staticTile.SmallImage.Scale80Percent.Image = New Bitmap(ImagePath & iconName & "32x32.png")

        staticTile.CollapsedImage.Image = New Bitmap(ImagePath & iconName & "32x32.png")
    End Sub

#End Region ' Add the static Tiles

#Region "Add LiveTileFrame to the Tile"

#Region "LiveTileFrameMediumContent"

    ''' <summary>
    ''' The lines below read _mediumTile right after this call, so it must be set by this point or
    ''' they throw.
    ''' </summary>
    Public Sub AddInitialLiveTileMedium()
        InitializeLiveTileViews(_tileGroup, "Medium")

        _mediumTile.SmallImage.AllResolutions.Image = New Bitmap($"{ImagePath}Weather-40x40.png")
        _mediumTile.SmallImage.Scale100Percent.Image = New Bitmap($"{ImagePath}Weather-40x40.png")
        _mediumTile.SmallImage.Scale140Percent.Image = New Bitmap($"{ImagePath}Weather-56x56.png")
        _mediumTile.SmallImage.Scale180Percent.Image = New Bitmap($"{ImagePath}Weather-72x72.png")
        _mediumTile.SmallImage.Scale80Percent.Image = New Bitmap($"{ImagePath}Weather-32x32.png")

        _mediumTile.CollapsedImage.Image = New Bitmap($"{ImagePath}Weather-32x32.png")
        _mediumTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
        _mediumTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

        ' Add Frames Medium
        Dim mediumTileFrameTemperatures As Double() = New Double() {60.0, 15.5, 67.0, 19.4, 65.0, 18.3, 50.0, 10.0, 48.0, 8.8, 29.0, -1.7, 27.0, -2.8}
        ' Every frame loop below in this method adds to this view. Any later code that uses
        ' _tileView also sees the medium tile's view.
        _tileView = _mediumTile.DefaultView

        ' The array holds pairs for each day, Fahrenheit at even indexes and Celsius at odd ones.
        ' Seven days give 14 medium frames, and both frames of a pair carry the same weekday.
        For i = 0 To mediumTileFrameTemperatures.Length - 1
            If i Mod 2 = 0 Then
                ' Temp in fahrenheit
                Dim littleFrame As LiveTileFrameMedium = _tileView.MediumFrames.Add()
                ' Each frame shows for three seconds before the next one.
                littleFrame.Interval = TimeSpan.FromSeconds(3)
                Dim content1 As New TileMediumText01()
                content1.Appearance.Normal.ImageBackground = New Bitmap($"{ImagePath}Weather_notext_150x150.png")
                ' Invariant culture fixes the decimal point as ".", so 15.5 shows as "15.5°" and
                ' -1.7 as "-1.7°" on any locale.
                content1.TextHeading.Text = mediumTileFrameTemperatures(i).ToString(CultureInfo.InvariantCulture) & "°"
                content1.TextBody1.Text = My.Resources.Temp_Fahrenheit
                ' The offset only moves on Fahrenheit frames, and it moves before the date is
                ' formatted. If the field starts at 0, the first pair is labelled with tomorrow's
                ' name. The field is not reset here, so a second call carries on from the last day
                ' used.
                _dayOfWeek += 1
                content1.TextBody2.Text = "__"
                ' "dddd" gives the full day name in the user's current culture.
                content1.TextBody3.Text = DateTime.Today.AddDays(_dayOfWeek).ToString("dddd", CultureInfo.CurrentCulture)
                littleFrame.Content = content1
            Else
                ' Temp in celsius
                Dim littleFrame As LiveTileFrameMedium = _tileView.MediumFrames.Add()
                littleFrame.Interval = TimeSpan.FromSeconds(3)
                Dim content1 As New TileMediumText01()
                content1.Appearance.Normal.ImageBackground = New Bitmap($"{ImagePath}Weather_notext_150x150.png")
                content1.TextHeading.Text = mediumTileFrameTemperatures(i).ToString(CultureInfo.InvariantCulture) & "°"
                content1.TextBody1.Text = My.Resources.Temp_Celsius
                content1.TextBody2.Text = "__"
                ' There is no increment in this branch, so the Celsius frame repeats the day of
                ' the Fahrenheit frame before it.
                content1.TextBody3.Text = DateTime.Today.AddDays(_dayOfWeek).ToString("dddd", CultureInfo.CurrentCulture)
                littleFrame.Content = content1
            End If
        Next

        ' Add Frames Wide
        Dim fahrenheitTemperatures As Double() = New Double() {60.0, 67.0, 65.0, 50.0, 48.0, 29.0, 27.0}
        ' This array is indexed by the same dayIndex as the Fahrenheit array, so the two must have
        ' the same length and order. 15.5 here pairs with 60.0 there.
        Dim celsiusTemperatures As Double() = New Double() {15.5, 19.4, 18.3, 10.0, 8.8, -1.7, -2.8}

        ' Wide frames start at today (dayIndex 0) and ignore _dayOfWeek. The DayOfWeek enum name
        ' is not localised, so these labels can differ from the medium frames' day names.
        For dayIndex = 0 To fahrenheitTemperatures.Length - 1
            Dim wideFrame As LiveTileFrameWide = _tileView.WideFrames.Add()
            wideFrame.Interval = TimeSpan.FromSeconds(3)
            Dim content2 As New TileWideText02()
            content2.Appearance.Normal.ImageBackground = New Bitmap($"{ImagePath}Weather_notext_150x150.png")
            content2.TextHeading.Text = DateTime.Today.AddDays(dayIndex).DayOfWeek.ToString()
            content2.TextCol1Row1.Text = fahrenheitTemperatures(dayIndex).ToString(CultureInfo.InvariantCulture) & "°"
            content2.TextCol1Row2.Text = My.Resources.Temp_Fahrenheit
            content2.TextCol2Row1.Text = celsiusTemperatures(dayIndex).ToString(CultureInfo.InvariantCulture) & "°"
            content2.TextCol2Row2.Text = My.Resources.Temp_Celsius
            ' The template rows that are not used are set to empty text.
            content2.TextCol1Row3.Text = String.Empty
            content2.TextCol1Row4.Text = String.Empty
            content2.TextCol2Row3.Text = String.Empty
            content2.TextCol2Row4.Text = String.Empty
            wideFrame.Content = content2
        Next
    End Sub

#End Region 'LiveTileFrameMediumContent

#Region "LiveTileFrameWideContent"

    ''' <summary>
    ''' As in the medium method, _wideTile must be set by InitializeLiveTileViews before it is read
    ''' here. From now on _tileView points at the wide tile's view.
    ''' </summary>
    Public Sub AddInitialLiveTileWide()
        InitializeLiveTileViews(_tileGroup, "Wide")
        _tileView = _wideTile.DefaultView

        _wideTile.SmallImage.AllResolutions.Image = New Bitmap($"{ImagePath}flag-USA-40x40.png")
        _wideTile.SmallImage.Scale100Percent.Image = New Bitmap($"{ImagePath}flag-USA-40x40.png")
        _wideTile.SmallImage.Scale140Percent.Image = New Bitmap($"{ImagePath}flag-USA-56x56.png")
        _wideTile.SmallImage.Scale180Percent.Image = New Bitmap($"{ImagePath}flag-USA-72x72.png")
        _wideTile.SmallImage.Scale80Percent.Image = New Bitmap($"{ImagePath}flag-USA-32x32.png")

        _wideTile.CollapsedImage.Image = New Bitmap($"{ImagePath}flag-USA-32x32.png")

        ' Each entry holds an image-name prefix that ends in a hyphen for the size suffixes, then
        ' a heading and two body texts. All three come from resources except the prefix.
        Dim tileInfos As List(Of TileInfo) = New List(Of TileInfo)() From {
            New TileInfo("flag-Germany-", My.Resources.Germany, My.Resources.Germany_Population, My.Resources.Germany_GDP),
            New TileInfo("flag-France-", My.Resources.France, My.Resources.France_Population, My.Resources.France_GDP),
            New TileInfo("flag-USA-", My.Resources.USA, My.Resources.USA_Population, My.Resources.USA_GDP),
            New TileInfo("flag-Japan-", My.Resources.Japan, My.Resources.Japan_Population, My.Resources.Japan_GDP),
            New TileInfo("flag-UnitedKingdom-", My.Resources.United_Kingdom, My.Resources.United_Kingdom_Population, My.Resources.United_Kingdom_GDP),
            New TileInfo("flag-Uruguay-", My.Resources.Uruguay, My.Resources.Uruguay_Population, My.Resources.Uruguay_GDP),
            New TileInfo("flag-Bulgaria-", My.Resources.Bulgaria, My.Resources.Bulgaria_Population, My.Resources.Bulgaria_GDP)
        }

        ' Each pass adds exactly one wide, one medium and one large frame, so the three
        ' collections stay in step: seven countries give seven frames each.
        For Each tileInfo In tileInfos
            ' Add Frames Wide
            Dim littleFrameWide As LiveTileFrameWide = _tileView.WideFrames.Add()
            littleFrameWide.Interval = TimeSpan.FromSeconds(3)

            ' The wide template uses the image, the heading and two body lines. The third and
            ' fourth body lines are cleared.
            Dim info1 As New TileWideSmallImageAndText02()
            info1.Image.AllResolutions.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}75x75.png")
            info1.Image.Scale100Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}75x75.png")
            info1.Image.Scale140Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}105x105.png")
            info1.Image.Scale180Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}135x135.png")
            ' The same 75px base and the 105/135/60 scale files are used here as for the static
            ' tiles.
            info1.Image.Scale80Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}60x60.png")
            info1.TextHeading.Text = tileInfo.HeaderText
            info1.TextBody1.Text = tileInfo.TileText1
            info1.TextBody2.Text = tileInfo.TileText2
            info1.TextBody3.Text = String.Empty
            info1.TextBody4.Text = String.Empty

            littleFrameWide.Content = info1

            ' Add Frames Medium
            Dim littleFrameMedium As LiveTileFrameMedium = _tileView.MediumFrames.Add()
            littleFrameMedium.Interval = TimeSpan.FromSeconds(3)

            ' The medium frame shows the flag image only, with no text.
            Dim info3 As New TileMediumImage()
            info3.Image.AllResolutions.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}75x75.png")
            info3.Image.Scale100Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}75x75.png")
            info3.Image.Scale140Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}105x105.png")
            info3.Image.Scale180Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}135x135.png")
            info3.Image.Scale80Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}60x60.png")

            littleFrameMedium.Content = info3

            ' Add TileLarge
            Dim littleFrameLarge As LiveTileFrameLarge = _tileView.LargeFrames.Add()
            littleFrameLarge.Interval = TimeSpan.FromSeconds(3)
            ' The large template takes only the first image, the first heading and the first two
            ' body lines. Every other heading and body slot is set to empty text.
            Dim info4 As New TileLargeSmallImagesAndTextList01()
            info4.Image1.AllResolutions.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}75x75.png")
            info4.Image1.Scale100Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}75x75.png")
            info4.Image1.Scale140Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}105x105.png")
            info4.Image1.Scale180Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}135x135.png")
            info4.Image1.Scale80Percent.Image = New Bitmap($"{ImagePath}{tileInfo.ImageName}60x60.png")
            info4.TextHeading1.Text = tileInfo.HeaderText
            info4.TextHeading2.Text = String.Empty
            info4.TextHeading3.Text = String.Empty
            info4.TextBody1.Text = tileInfo.TileText1
            info4.TextBody2.Text = tileInfo.TileText2
            info4.TextBody3.Text = String.Empty
            info4.TextBody4.Text = String.Empty
            info4.TextBody5.Text = String.Empty
            info4.TextBody6.Text = String.Empty

            ' The large frame rotates on the same three-second interval as the wide and medium
            ' frames for the same country.
            littleFrameLarge.Content = info4
        Next
    End Sub

#End Region ' LiveTileFrameWideContent

#End Region ' Add LiveTileFrame to the Tile

#End Region ' Methods
End Class
