' Checks the gallery forms: hovering over a tile's caption styles the caption and the tile
' picture, leaving undoes that, and clicking a tile or its caption opens the sample named by the
' tile's Tag. Hover and click are simulated with Raise, which calls the control's protected
' OnMouseEnter, OnMouseLeave or OnClick through reflection, so the form's own handlers run without
' real mouse input. The click tests run inside a SamplesExplorerMain host and look for the opened
' sample among its MDI children.
Imports ChartSamplesExplorerVB.Gallery
Imports ChartSamplesExplorerVB.Gallery.Area
Imports ChartSamplesExplorerVB.Gallery.LineSpline
Imports ChartSamplesExplorerVB.Gallery.Statistical
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class GalleryTests

    ''' <summary>Pointing at a tile's caption highlights the whole tile; leaving it takes the highlight off.</summary>
    <Theory>
    <InlineData(GetType(TreeMapGallery), "label2")>
    <InlineData(GetType(TreeMapGallery), "label3")>
    <InlineData(GetType(TwoDAreaGallery), "label1")>
    <InlineData(GetType(TwoDBarColumnGallery), "label10")>
    <InlineData(GetType(TwoDBubbleScatterGallery), "label10")>
    <InlineData(GetType(TwoDChartGallery), "label9")>
    <InlineData(GetType(TwoDFinancialGallery), "label10")>
    <InlineData(GetType(TwoDFunnelPyramidGallery), "label1")>
    <InlineData(GetType(TwoDGanttGallery), "label10")>
    <InlineData(GetType(TwoDHeatmapGallery), "label10")>
    <InlineData(GetType(TwoDLineSplineGallery), "label10")>
    <InlineData(GetType(TwoDPieDoughnutGallery), "label2")>
    <InlineData(GetType(TwoDScientificGallery), "label10")>
    <InlineData(GetType(TwoDStatisticalGallery), "label10")>
    Public Sub PointingAtATile_HighlightsIt(ByVal galleryType As Type, ByVal captionName As String)
        Dim gallery As Form = Show(DirectCast(Activator.CreateInstance(galleryType), Form))
        Try
            ' Each tile is a container holding the caption label and exactly one UltraPictureBox;
            ' Single throws if a tile has none or several.
            Dim caption = Find(Of Label)(gallery, captionName)
            Dim picture = caption.Parent.Controls.OfType(Of UltraPictureBox)().Single()
            ' The picture must already have its image after Load, before any hover.
            Assert.NotNull(picture.Image)

            Raise(caption, "OnMouseEnter")
            Assert.Equal(Color.Blue, caption.ForeColor)
            Assert.True(caption.Font.Underline)
            ' The picture's Appearance ForeColor turns blue together with the caption, so the
            ' highlight covers the whole tile rather than the label alone.
            Assert.Equal(Color.Blue, picture.Appearance.ForeColor)

            ' After leaving, only the caption's colour and underline are checked; the picture's
            ' ForeColor is not asserted.
            Raise(caption, "OnMouseLeave")
            Assert.Equal(Color.Black, caption.ForeColor)
            Assert.False(caption.Font.Underline)
        Finally
            Close(gallery)
        End Try
    End Sub

    ''' <summary>Hovering frees the font it replaces, and never the form's own font that the captions share.</summary>
    <Fact>
    Public Sub HoverFreesTheReplacedFont()
        Dim gallery As Form = Show(New TwoDAreaGallery())
        Try
            Dim first = Find(Of Label)(gallery, "label1")
            Raise(first, "OnMouseEnter")
            ' The underlined hover font is kept so it can be probed after the leave handler has
            ' run.
            Dim underlined = first.Font
            Raise(first, "OnMouseLeave")
            ' A disposed GDI+ Font throws ArgumentException when used, so the throw here shows
            ' that leaving disposed the hover font.
            Assert.Throws(Of ArgumentException)(Function() underlined.GetHeight())

            Dim second = Find(Of Label)(gallery, "label2")
            Raise(second, "OnMouseEnter")
            Raise(second, "OnMouseLeave")
            ' Had a hover disposed the font shared with the form, GetHeight would throw, so
            ' positive heights show that the shared font survived both hover cycles.
            Assert.True(gallery.Font.GetHeight() > 0)
            Assert.True(second.Font.GetHeight() > 0)
        Finally
            Close(gallery)
        End Try
    End Sub

    ''' <summary>A tile opens the catalogue entry its Tag names, through the navigation tree of the explorer.</summary>
    <Theory>
    <InlineData(GetType(TwoDChartGallery), "2DAreaGallery", GetType(TwoDAreaGallery))>
    <InlineData(GetType(TwoDAreaGallery), "AreaChart", GetType(Area))>
    <InlineData(GetType(TwoDLineSplineGallery), "LineScatterChart", GetType(LineScatterHybrid))>
    <InlineData(GetType(TwoDStatisticalGallery), "RadarChart", GetType(Radar))>
    Public Sub ClickingATile_OpensItsSample(ByVal galleryType As Type, ByVal tag As String, ByVal sampleType As Type)
        Dim main As SamplesExplorerMain = Show(New SamplesExplorerMain())
        Try
            Dim gallery = DirectCast(Activator.CreateInstance(galleryType), Form)
            ' Setting MdiParent before Show makes the gallery an MDI child of main, where the
            ' opened sample is then looked for.
            gallery.MdiParent = main
            Show(gallery)
            ' Tile finds the picture box whose Tag equals the key, and the same key is used to
            ' find the tree node, so a tile's Tag must match its node key.
            Raise(Tile(gallery, tag), "OnClick")
            ' Contains with a predicate passes if any child matches; Is compares types exactly, so
            ' a subclass of the sample would not match.
            Assert.Contains(main.MdiChildren, Function(f) f.GetType() Is sampleType)
            Assert.True(Tree(main).GetNodeByKey(tag).Selected)
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ClickingATileCaption_OpensTheTileSample()
        Dim main As SamplesExplorerMain = Show(New SamplesExplorerMain())
        Try
            ' This is the gallery that main opens by itself on start, so the test creates none.
            Dim gallery = Child(Of TwoDChartGallery)(main)
            ' The caption is the single Label in the same container as the 2DStatisticalGallery
            ' picture.
            Dim caption = Tile(gallery, "2DStatisticalGallery").Parent.Controls.OfType(Of Label)().Single()
            Raise(caption, "OnClick")
            Assert.NotNull(Child(Of TwoDStatisticalGallery)(main))
        Finally
            Close(main)
        End Try
    End Sub

End Class
