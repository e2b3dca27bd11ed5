' Tests the carousel sample form. xUnit makes a new instance for each test, so every test gets a
' freshly shown form, and DoEvents lets it finish loading. The tests change the sample's editors
' and check the carousel's path, slots, scroll buttons and orientation. Where an effect is only
' visible, the carousel is drawn to a bitmap: the mean height of window-coloured pixels locates
' the items, and the PNG bytes of two drawings show whether scrolling moved anything. The save and
' load tests switch to a temporary working directory, because the form writes and reads
' SaveSettings.xml there.
Imports System.Drawing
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
        ' The sample makes one item per slot, giving nine items and a path of nine slots, on the
        ' bottom-ellipse path named by the library's resource string.
        Assert.Equal(9, Carousel.Items.Count)
        Assert.NotNull(Carousel.Items(0).Settings.Appearance.Image)
        Assert.Equal(9, Carousel.Path.ItemSlots)
        Assert.Equal(Infragistics.Win.UltraWinCarousel.Resources.GetString("PredefinedPath_EllipseBottom"), Find(Of UltraComboEditor)("cmbItemPath").Text)
    End Sub

    <Fact>
    Public Sub PickingAPath_SetsThatPathAndKeepsTheSlotCount()
        ' The slot count is set before the path, and the form carries it over to the newly chosen
        ' path, so it stays 4.
        Find(Of UltraNumericEditor)("numItemSlots").Value = 4
        Find(Of UltraComboEditor)("cmbItemPath").SelectedIndex = 0
        Assert.Equal(UltraCarousel.GetPredefinedPath(PredefinedPath.Ellipse).Name, Carousel.Path.Name)
        Assert.Equal(4, Carousel.Path.ItemSlots)
    End Sub

    ' The carousel as it paints itself.
    Private Function Drawn() As Bitmap
        Dim bitmap As New Bitmap(Carousel.Width, Carousel.Height)
        ' DrawToBitmap paints the whole control into the bitmap as it would appear on screen.
        Carousel.DrawToBitmap(bitmap, New Rectangle(Point.Empty, Carousel.Size))
        Return bitmap
    End Function

    Private Function Png(bitmap As Bitmap) As Byte()
        Using stream As New MemoryStream()
            ' PNG is lossless, so the same drawing gives the same bytes and a changed drawing
            ' gives different ones, and Assert.Equal can compare two drawings as plain arrays.
            bitmap.Save(stream, Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    ' The mean height of the item boxes (the window colour) in the drawing.
    Private Function ItemsCentreY() As Double
        Dim total = 0.0, count = 0
        Using drawn = Me.Drawn()
            ' Samples every second pixel in each direction, a quarter of them, which is enough for
            ' a mean. For example, window pixels at y = 10 and y = 30 give 20.
            For y = 0 To drawn.Height - 1 Step 2
                For x = 0 To drawn.Width - 1 Step 2
                    If drawn.GetPixel(x, y).ToArgb() = SystemColors.Window.ToArgb() Then total += y : count += 1
                Next
            Next
        End Using
        ' If no window-coloured pixel is found, no item was drawn, and the mean would be
        ' undefined.
        Assert.True(count > 0)
        Return total / count
    End Function

    Private Sub Mouse(method As String, e As EventArgs)
        ' Invokes a protected Control handler such as OnMouseDown on the carousel, as a real mouse
        ' event would.
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Carousel, {e})
    End Sub

    <Fact>
    Public Sub ItemPath_PutsTheFirstItemAtThePathsStart()
        ' One slot: the one item sits where the path starts, at the top or the bottom of the ellipse.
        Find(Of UltraNumericEditor)("numItemSlots").Value = 1
        Find(Of UltraComboEditor)("cmbItemPath").SelectedIndex = 1
        Assert.True(ItemsCentreY() < Carousel.Height / 3)
        Find(Of UltraComboEditor)("cmbItemPath").SelectedIndex = 2
        Assert.True(ItemsCentreY() > Carousel.Height / 2)
    End Sub

    <Fact>
    Public Sub ScrollButtons_MoveTheItemsOn_AndInvertScrollingTurnsThemBack()
        Find(Of UltraNumericEditor)("numItemSlots").Value = 1
        ' The scroll buttons show only on mouse over, as the default ShowOnMouseOver flag says, so
        ' the mouse must enter the carousel first.
        Mouse("OnMouseEnter", EventArgs.Empty)
        ' Just right of centre and 16 pixels above the bottom edge, where this test finds the
        ' forward button. The back button sits the same distance left of centre.
        Dim forward As New MouseEventArgs(MouseButtons.Left, 1, Carousel.Width \ 2 + 12, Carousel.Height - 16, 0)
        Dim first = Png(Drawn())
        Mouse("OnMouseDown", forward)
        Dim moved = Png(Drawn())
        Assert.NotEqual(first, moved)
        ' The opposite button brings the single item back, so the drawing matches the first one
        ' byte for byte.
        Mouse("OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, Carousel.Width \ 2 - 12, Carousel.Height - 16, 0))
        Assert.Equal(first, Png(Drawn()))
        ' Inverted, the forward button moves the items back: the other way from the first click.
        Find(Of UltraCheckEditor)("chkInvertScrolling").Checked = True
        ' Starting again from the first drawing, one inverted step must land somewhere other than
        ' where the forward step did.
        Mouse("OnMouseDown", forward)
        Dim back = Png(Drawn())
        Assert.NotEqual(first, back)
        Assert.NotEqual(moved, back)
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
        ' Turning the check back on restores left, right and show-on-mouse-over together.
        check.Checked = True
        Assert.Equal(CarouselScrollButtonTypes.Left Or CarouselScrollButtonTypes.Right Or CarouselScrollButtonTypes.ShowOnMouseOver, Carousel.ScrollButtons)
    End Sub

    <Fact>
    Public Sub InvertScrollingCheckBox_InvertsScrolling()
        Find(Of UltraCheckEditor)("chkInvertScrolling").Checked = True
        Assert.True(Carousel.InvertScrolling)
    End Sub

    <Fact>
    Public Sub OrientationOptions_SetTheScrollingOrientation_AndPutTheButtonsAtTheRight()
        ' Index 1 of the option set is vertical. The buttons then sit at the right edge, so the
        ' click lands 16 pixels in from it, just below the middle.
        Find(Of UltraOptionSet)("optionScrollOrientation").CheckedIndex = 1
        Assert.Equal(Orientation.Vertical, Carousel.ScrollingOrientation)
        Find(Of UltraNumericEditor)("numItemSlots").Value = 1
        Mouse("OnMouseEnter", EventArgs.Empty)
        Dim first = Png(Drawn())
        Mouse("OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, Carousel.Width - 16, Carousel.Height \ 2 + 12, 0))
        Assert.NotEqual(first, Png(Drawn()))
    End Sub

    <Fact>
    Public Sub SaveThenLoad_RestoresTheSettingsAndTheControls()
        ' A fresh random temporary folder keeps each run's SaveSettings.xml apart. The Finally
        ' block restores the old directory and deletes the folder even if an assertion fails.
        Dim previous = Directory.GetCurrentDirectory()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Try
            ' Slots typed into the spinner count once it is left.
            Find(Of UltraNumericEditor)("numItemSlots").Text = "5"
            ' OnLeave is invoked directly because the spinner never had focus to lose.
            GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of UltraNumericEditor)("numItemSlots"), {EventArgs.Empty})
            Find(Of UltraCheckEditor)("chkInvertScrolling").Checked = True
            Find(Of UltraOptionSet)("optionScrollOrientation").CheckedIndex = 1
            Find(Of UltraCheckEditor)("chkShowHide").Checked = False
            Find(Of UltraButton)("btnSave").PerformClick()
            Assert.True(File.Exists("SaveSettings.xml"))

            ' Each saved setting is changed before loading, so every assertion below can pass only
            ' if Load restored it.
            Find(Of UltraNumericEditor)("numItemSlots").Value = 2
            Find(Of UltraComboEditor)("cmbItemPath").SelectedIndex = 1
            Find(Of UltraCheckEditor)("chkInvertScrolling").Checked = False
            Find(Of UltraOptionSet)("optionScrollOrientation").CheckedIndex = 0
            Find(Of UltraCheckEditor)("chkShowHide").Checked = True
            Find(Of UltraButton)("btnLoad").PerformClick()

            Assert.Equal(5, Carousel.Path.ItemSlots)
            Assert.Equal(5, Find(Of UltraNumericEditor)("numItemSlots").Value)
            ' When saved, the path was the load-time default, EllipseBottom, at combo index 2.
            ' Loading brings back both the path and the combo's choice.
            Assert.Equal("EllipseBottom", Carousel.Path.Name)
            Assert.Equal(2, Find(Of UltraComboEditor)("cmbItemPath").SelectedIndex)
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
            ' The new folder holds no saved file, so Load must leave the slot count just set.
            Find(Of UltraNumericEditor)("numItemSlots").Value = 6
            Find(Of UltraButton)("btnLoad").PerformClick()
            Assert.Equal(6, Carousel.Path.ItemSlots)
        Finally
            Directory.SetCurrentDirectory(previous)
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
