Imports System.IO
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinCarousel
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests
    Implements IDisposable

    Private ReadOnly form As New SampleForm()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private ReadOnly Property Carousel As UltraCarousel
        Get
            Return Find(Of UltraCarousel)("ultraCarousel1")
        End Get
    End Property

    <Fact>
    Public Sub Load_FillsTheCarouselWithOneItemPerSlot()
        Assert.Equal(9, Carousel.Items.Count)
        Assert.NotNull(Carousel.Items(0).Settings.Appearance.Image)
        Assert.Equal(9, Carousel.Path.ItemSlots)
        Assert.Equal(Infragistics.Win.UltraWinCarousel.Resources.GetString("PredefinedPath_EllipseBottom"), Find(Of UltraComboEditor)("cmbItemPath").Text)
    End Sub

    <Fact>
    Public Sub PickingAPath_SetsThatPathAndKeepsTheSlotCount()
        Find(Of UltraNumericEditor)("numItemSlots").Value = 4
        Find(Of UltraComboEditor)("cmbItemPath").SelectedIndex = 0
        Assert.Equal(UltraCarousel.GetPredefinedPath(PredefinedPath.Ellipse).Name, Carousel.Path.Name)
        Assert.Equal(4, Carousel.Path.ItemSlots)
    End Sub

    <Fact>
    Public Sub ItemSlotsSpinner_SetsThePathsSlots()
        Find(Of UltraNumericEditor)("numItemSlots").Value = 3
        Assert.Equal(3, Carousel.Path.ItemSlots)
    End Sub

    <Fact>
    Public Sub ShowScrollButtonsCheckBox_TurnsTheButtonsOffAndOn()
        Dim check = Find(Of UltraCheckEditor)("chkShowHide")
        check.Checked = False
        Assert.Equal(CarouselScrollButtonTypes.None, Carousel.ScrollButtons)
        check.Checked = True
        Assert.Equal(CarouselScrollButtonTypes.Left Or CarouselScrollButtonTypes.Right Or CarouselScrollButtonTypes.ShowOnMouseOver, Carousel.ScrollButtons)
    End Sub

    <Fact>
    Public Sub InvertScrollingCheckBox_InvertsScrolling()
        Find(Of UltraCheckEditor)("chkInvertScrolling").Checked = True
        Assert.True(Carousel.InvertScrolling)
    End Sub

    <Fact>
    Public Sub OrientationOptions_SetTheScrollingOrientation()
        Find(Of UltraOptionSet)("optionScrollOrientation").CheckedIndex = 1
        Assert.Equal(Orientation.Vertical, Carousel.ScrollingOrientation)
    End Sub

    <Fact>
    Public Sub SaveThenLoad_RestoresTheSettingsAndTheControls()
        Dim previous = Directory.GetCurrentDirectory()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Try
            Find(Of UltraNumericEditor)("numItemSlots").Value = 5
            Find(Of UltraCheckEditor)("chkInvertScrolling").Checked = True
            Find(Of UltraOptionSet)("optionScrollOrientation").CheckedIndex = 1
            Find(Of UltraCheckEditor)("chkShowHide").Checked = False
            Find(Of UltraButton)("btnSave").PerformClick()
            Assert.True(File.Exists("SaveSettings.xml"))

            Find(Of UltraNumericEditor)("numItemSlots").Value = 2
            Find(Of UltraCheckEditor)("chkInvertScrolling").Checked = False
            Find(Of UltraOptionSet)("optionScrollOrientation").CheckedIndex = 0
            Find(Of UltraCheckEditor)("chkShowHide").Checked = True
            Find(Of UltraButton)("btnLoad").PerformClick()

            Assert.Equal(5, Carousel.Path.ItemSlots)
            Assert.Equal(5, Find(Of UltraNumericEditor)("numItemSlots").Value)
            Assert.True(Find(Of UltraCheckEditor)("chkInvertScrolling").Checked)
            Assert.False(Find(Of UltraCheckEditor)("chkShowHide").Checked)
            Assert.Equal(CarouselScrollButtonTypes.None, Carousel.ScrollButtons)
            Assert.Equal("Vertical", Find(Of UltraOptionSet)("optionScrollOrientation").Value)
            Assert.Equal(Orientation.Vertical, Carousel.ScrollingOrientation)
        Finally
            Directory.SetCurrentDirectory(previous)
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Load_WithoutASavedFile_ChangesNothing()
        Dim previous = Directory.GetCurrentDirectory()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Try
            Find(Of UltraNumericEditor)("numItemSlots").Value = 6
            Find(Of UltraButton)("btnLoad").PerformClick()
            Assert.Equal(6, Carousel.Path.ItemSlots)
        Finally
            Directory.SetCurrentDirectory(previous)
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
