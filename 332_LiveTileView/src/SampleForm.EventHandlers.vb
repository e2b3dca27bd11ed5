' Event wiring and setup for a live-tile demo form, which also lets the user add and remove tile
' groups and switches between the tile view and a picture slideshow. The constructor applies a
' theme, builds the controls and attaches every handler. Load then fills the tile view and sets up
' the group counter, the selected-tile list and the slideshow image list. The group handlers keep
' _grpCount, the count label and _tileGroup in step with the control's Groups collection. A tile
' click can swap the Photos tile's images or start the slideshow, and the back button stops the
' timer and brings the tile view back.
#Region " Imports "

Imports System.Runtime.InteropServices
Imports System.Windows.Threading
Imports Infragistics.Extension
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinLiveTileView

#End Region

Namespace LiveTileView
    Partial Public Class SampleForm
        Inherits System.Windows.Forms.Form

#Region " Constants "

#End Region ' Constants

#Region " Controls "

#End Region ' Controls

#Region " Member Variables "

        ''' <summary>
        ''' True means the next Photos click shows the Caribbean picture at every scale. Each click
        ''' flips the flag, so clicks alternate between that picture and the size-specific photo
        ''' icons.
        ''' </summary>
        Private _photoSwitch As Boolean = True

        Private _dayOfWeek As Integer = -1

#End Region ' Member Variables

#Region " Constructor "

        ''' <summary>
        ''' The theme stream is loaded only if the resource was found, and it is disposed once the
        ''' style manager has read it. Handlers are attached after InitializeComponent because the
        ''' controls must exist before their events can be wired.
        ''' </summary>
        Public Sub New()
            Dim theme As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If theme IsNot Nothing Then
                StyleManager.Load(theme)
                theme.Dispose()
            End If

            Me.InitializeComponent()

            AddHandler Me.Load, AddressOf Form1Load
            AddHandler Me.btnBackToTileView.Click, AddressOf OnBackToTileViewClick
            AddHandler Me.btnAddGroup.Click, AddressOf OnAddGroupClick
            AddHandler Me.btnRemoveGroup.Click, AddressOf OnRemoveGroupClick
            AddHandler Me.btnAddStaticTile.Click, AddressOf OnAddStaticTileClick
            AddHandler Me.btnRemoveLastTile.Click, AddressOf OnRemoveTileClick
            AddHandler Me.ultraLiveTileView1.TileClick, AddressOf OnLiveTileView1TileClick
            AddHandler Me.ultraLiveTileView1.TileSelectionChanged, AddressOf OnLiveTileView1_TileSelectionChanged
            AddHandler Me.ultraLiveTileView1.ExpandedStateChanged, AddressOf OnLiveTileView1_ExpandedStateChanged
            AddHandler Me.cmbSelectLiveTile.SelectionChanged, AddressOf cmbSelectLiveTile_SelectionChanged
            AddHandler Me.cmbSelectTileResolution.SelectionChanged, AddressOf cmbSelectTileResolution_SelectionChanged
        End Sub

#End Region ' Constructor

#Region " Event Handlers "

        ''' <summary>
        ''' AddTileSamples runs before Groups.Count is read, so the counter and label include the
        ''' sample groups. For example, if the samples create two groups, the label shows "2" and
        ''' _tileGroup is the first group.
        ''' </summary>
        Private Sub Form1Load(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.AddTileSamples()
            Me.InitializeForm()

            ' The tile view is visible at load, so the back button starts disabled.
            Me.btnBackToTileView.Enabled = Not Me.ultraLiveTileView1.Visible
            Me.btnBackToTileView.Appearance.Image = Me.GetImage("Back_Arrow")

            Me.lblGroupCount.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.lblGroupCount.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

            ' The list is created here, and the selection handler ignores events while it is still
            ' Nothing.
            Me._selectedTiles = New List(Of LiveTile)
            Me._grpCount = Me.ultraLiveTileView1.Groups.Count
            Me.lblGroupCount.Text = Me._grpCount.ToString(System.Globalization.CultureInfo.InvariantCulture)
            Me._tileGroup = If(Me._grpCount > 0, Me.ultraLiveTileView1.Groups(0), Nothing)

            Me._imagesForPictureBox = New List(Of System.Drawing.Image)
        End Sub

        Private Sub OnBackToTileViewClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' This only acts while the slideshow timer, a WPF DispatcherTimer, is running. A
            ' second click after stopping finds IsEnabled False and does nothing, so the picture
            ' box is not disposed twice.
            If Me._timer IsNot Nothing AndAlso Me._timer.IsEnabled Then
                ' Stop the slideshow.
                Me._timer.Stop()

                ' Remove the PictureBox control.
                Me.PanelCenter.ClientArea.Controls.RemoveByKey("pictureBox")
                ' The picture box is removed from the panel by key before it is disposed, so the
                ' panel never holds a disposed control.
                Me._pictureBox.Dispose()

                ' Set Visible to true property of UltraLiveTileView control.
                Me.ultraLiveTileView1.Visible = True
                Me.gbxGroupOptions.Enabled = True
                Me.gbxTileOptions.Enabled = True

                ' Disable the back arrow.
                Me.btnBackToTileView.Enabled = False
            End If
        End Sub

        Private Sub OnAddGroupClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The key comes from the collection count and the caption from the incremented
            ' counter. When the two agree, as with two existing groups, both give key "Group3" and
            ' text "Group 3".
            Me._tileGroup = Me.ultraLiveTileView1.Groups.Add("Group" & (Me.ultraLiveTileView1.Groups.Count + 1).ToString(System.Globalization.CultureInfo.InvariantCulture))
            Me._grpCount += 1
            ' New groups get the same dark appearance as existing ones.
            Me.InitializeGroup(Me._tileGroup)

            Me._tileGroup.Text = String.Format("Group {0}", Me._grpCount)
            Me.lblGroupCount.Text = Me._grpCount.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End Sub

        Private Sub OnRemoveGroupClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Me._grpCount > 0 Then
                ' The last group is removed by its key.
                Me.ultraLiveTileView1.Groups.Remove(Me.ultraLiveTileView1.Groups(Me._grpCount - 1).Key)
            End If

            ' The counter is re-read from the collection instead of being decremented. Removing
            ' from three groups gives a count of 2 and makes Groups(1) the current group; with
            ' zero groups nothing is removed and the label stays "0".
            Me._grpCount = Me.ultraLiveTileView1.Groups.Count
            Me.lblGroupCount.Text = Me._grpCount.ToString(System.Globalization.CultureInfo.InvariantCulture)
            Me._tileGroup = If(Me._grpCount > 0, Me.ultraLiveTileView1.Groups(Me._grpCount - 1), Nothing)
        End Sub

        Private Sub OnAddStaticTileClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.AddStaticTile()
        End Sub

        Private Sub OnRemoveTileClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Me._grpCount > 0 Then
                ' Tiles are always removed from the last group. With no groups the click does
                ' nothing.
                Me.RemoveTile(Me.ultraLiveTileView1.Groups(Me._grpCount - 1))
            End If
        End Sub

        Private Sub OnLiveTileView1TileClick(ByVal sender As System.Object, ByVal e As TileClickEventArgs)
            Dim timerStarted As Boolean = True

            ' Custom behavior when tiles are clicked
            If e.Tile.Key = "Google Chrome" Then
                ' The tile keys are checked one after another. Each browser-named key starts a
                ' process for a fixed web address, which the shell opens in its default handler.
                System.Diagnostics.Process.Start("http://www.google.com")
            End If

            If e.Tile.Key = "Internet Explorer" Then
                System.Diagnostics.Process.Start("http://www.microsoft.com/")
            End If

            If e.Tile.Key = "Firefox" Then
                System.Diagnostics.Process.Start("http://www.mozilla.org")
            End If

            If e.Tile.Key = "Photos" Then
                ' The Photos branch only handles a StaticTile. For any other tile type the handler
                ' returns early.
                Dim staticTile As StaticTile = TryCast(e.Tile, StaticTile)
                If staticTile Is Nothing Then
                    Return
                End If

                ' True puts one picture in all eight default and small image slots and turns on
                ' Expanded scaling. False restores the per-scale icons: 60, 75, 105 and 135 pixels
                ' for the 80, 100, 140 and 180 percent scales.
                Select Case Me._photoSwitch
                    Case True
                        Me._image = GetImage("Caribbean-Medium-75")
                        staticTile.DefaultView.Image.Scaling = ImageScaling.Expanded
                        staticTile.DefaultView.Image.Scale100Percent.Image = Me._image
                        staticTile.DefaultView.Image.Scale140Percent.Image = Me._image
                        staticTile.DefaultView.Image.Scale180Percent.Image = Me._image
                        staticTile.DefaultView.Image.Scale80Percent.Image = Me._image
                        staticTile.SmallImage.Scale100Percent.Image = Me._image
                        staticTile.SmallImage.Scale140Percent.Image = Me._image
                        staticTile.SmallImage.Scale180Percent.Image = Me._image
                        staticTile.SmallImage.Scale80Percent.Image = Me._image

                    Case False
                        staticTile.DefaultView.Image.Scale100Percent.Image = Me.GetImage("photos-75x75")
                        staticTile.DefaultView.Image.Scale140Percent.Image = Me.GetImage("photos-105x105")
                        staticTile.DefaultView.Image.Scale180Percent.Image = Me.GetImage("photos-135x135")
                        staticTile.DefaultView.Image.Scale80Percent.Image = Me.GetImage("photos-60x60")
                        staticTile.SmallImage.Scale100Percent.Image = Me.GetImage("photos-40x40")
                        staticTile.SmallImage.Scale140Percent.Image = Me.GetImage("photos-" & Icon140Pct)
                        staticTile.SmallImage.Scale180Percent.Image = Me.GetImage("photos-" & Icon180Pct)
                        staticTile.SmallImage.Scale80Percent.Image = Me.GetImage("photos-32x32")
                End Select

                ' The flag flips only after the images are set, so the next click takes the other
                ' branch.
                Me._photoSwitch = Not Me._photoSwitch
            End If

            If e.Tile.Key = "LT_Wide_Image_Collection" Then
                Me.SlideShow()
                ' The back button is the only way back from the slideshow, so it is enabled as
                ' soon as the slideshow starts.
                Me.btnBackToTileView.Enabled = True
            End If
        End Sub

        Private Sub TimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The index wraps once it passes the last image. With three images the ticks show
            ' indexes 0, 1 and 2, then 3 is greater than 2, so the index resets to 0.
            If Me._nextPicture > Me._imagesForPictureBox.Count - 1 Then
                Me._nextPicture = 0
            End If

            Me._pictureBox.Image = Me._imagesForPictureBox(Me._nextPicture)
            Me._nextPicture += 1

            ' The interval is set to two seconds on every tick, so whatever the first delay was,
            ' later pictures change every two seconds.
            Me._timer.Interval = TimeSpan.FromSeconds(2)
        End Sub

        Private Sub OnLiveTileView1_TileSelectionChanged(ByVal sender As System.Object, ByVal e As TileSelectionChangedEventArgs)
            Dim tile As LiveTile

            ' An empty selection leaves the previous list untouched. A non-empty one replaces the
            ' list with only the selected tiles that are LiveTile instances.
            If e.SelectedTiles.Count <> 0 AndAlso Me._selectedTiles IsNot Nothing Then
                Me._selectedTiles.Clear()

                For Each t As TileBase In e.SelectedTiles
                    tile = TryCast(t, LiveTile)
                    If tile IsNot Nothing Then
                        Me._selectedTiles.Add(tile)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Group appearance is re-applied to every group whenever the expanded state changes.
        ''' </summary>
        Private Sub OnLiveTileView1_ExpandedStateChanged(ByVal sender As System.Object, ByVal e As ExpandedStateChangedEventArgs)
            For Each grp As TileGroup In Me.ultraLiveTileView1.Groups
                Me.InitializeGroup(grp)
            Next grp
        End Sub

        Private Sub cmbSelectLiveTile_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The size word in the combo value starts at character index 4. Medium is tested
            ' first, then Wide, then Large, by comparing a 6, 4 or 5 character slice. Values that
            ' match none of them add nothing.
            Dim liveTileSelected As String = Me.cmbSelectLiveTile.SelectedItem.DataValue.ToString()

            If liveTileSelected.Substring(4, 6) = "Medium" Then
                Me.AddMediumTile(liveTileSelected)
            ElseIf liveTileSelected.Substring(4, 4) = "Wide" Then
                Me.AddWideTile(liveTileSelected)
            ElseIf liveTileSelected.Substring(4, 5) = "Large" Then
                Me.AddLargeTile(liveTileSelected)
            End If
        End Sub

        Private Sub cmbSelectTileResolution_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim tileResolution As String = Me.cmbSelectTileResolution.SelectedItem.DataValue.ToString()

            ' Only the strings "80", "100", "140" and "180" change the scale. Any other value
            ' keeps the current ResolutionScale.
            Select Case tileResolution
                Case "80"
                    Me.ultraLiveTileView1.ResolutionScale = ResolutionScale.Scale80Percent
                Case "100"
                    Me.ultraLiveTileView1.ResolutionScale = ResolutionScale.Scale100Percent
                Case "140"
                    Me.ultraLiveTileView1.ResolutionScale = ResolutionScale.Scale140Percent
                Case "180"
                    Me.ultraLiveTileView1.ResolutionScale = ResolutionScale.Scale180Percent
            End Select
        End Sub

#End Region ' Event Handlers

#Region " Methods "

        ''' <summary>
        ''' This sets the caption, splitter images and sample-info text, gives the back button and
        ''' both option group boxes a 10-point sans-serif font, and fills the combo editors last.
        ''' </summary>
        Public Sub InitializeForm()
            Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

            FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

            Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
            Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
            Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
            Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle

            Me.btnBackToTileView.Font = New Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F)
            Me.gbxGroupOptions.Font = New Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F)
            Me.gbxTileOptions.Font = New Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F)

            Me.InitializeComboEditors()
        End Sub

        ''' <summary>
        ''' Normal and hot-tracked backgrounds use the same solid color with no gradient, so
        ''' hovering over a group changes only its border.
        ''' </summary>
        Public Sub InitializeGroup(ByVal currentGroup As TileGroup)
            ' Set appearance properties of the group
            currentGroup.TextAreaAppearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

            currentGroup.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)
            currentGroup.Appearance.HotTracking.BackColor = Color.FromArgb(30, 30, 30)
            currentGroup.Appearance.HotTracking.BackGradientStyle = Infragistics.Win.GradientStyle.None
            currentGroup.Appearance.Normal.BackColor = Color.FromArgb(30, 30, 30)
            currentGroup.Appearance.Normal.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End Sub

        ''' <summary>
        ''' Image names are the icon name plus a suffix constant for each scale. AllResolutions gets
        ''' the 100 percent image, then each specific scale is given its own image, and the
        ''' collapsed view reuses the 80 percent small icon.
        ''' </summary>
        Public Sub InitializeStaticTiles(ByVal staticTile As StaticTile, ByVal iconName As String)
            ' Set appearance properties of the tile
            staticTile.Appearance.Normal.BackColor = Color.FromArgb(69, 69, 69)
            staticTile.Appearance.Normal.BackColor2 = Color.FromArgb(85, 85, 85)
            staticTile.Appearance.Normal.BorderColor = Color.FromArgb(125, 125, 125)
            staticTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
            staticTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

            staticTile.DefaultView.Image.AllResolutions.Image = Me.GetImage(iconName & Small100Pct)
            staticTile.DefaultView.Image.Scale100Percent.Image = Me.GetImage(iconName & Small100Pct)
            staticTile.DefaultView.Image.Scale140Percent.Image = Me.GetImage(iconName & Small140Pct)
            staticTile.DefaultView.Image.Scale180Percent.Image = Me.GetImage(iconName & Small180Pct)
            staticTile.DefaultView.Image.Scale80Percent.Image = Me.GetImage(iconName & Small80Pct)

            staticTile.SmallImage.AllResolutions.Image = Me.GetImage(iconName & Icon100Pct)
            staticTile.SmallImage.Scale100Percent.Image = Me.GetImage(iconName & Icon100Pct)
            staticTile.SmallImage.Scale140Percent.Image = Me.GetImage(iconName & Icon140Pct)
            staticTile.SmallImage.Scale180Percent.Image = Me.GetImage(iconName & Icon180Pct)
            staticTile.SmallImage.Scale80Percent.Image = Me.GetImage(iconName & Icon80Pct)

            staticTile.CollapsedImage.Image = Me.GetImage(iconName & Icon80Pct)
        End Sub

#End Region ' Methods


    End Class
End Namespace
