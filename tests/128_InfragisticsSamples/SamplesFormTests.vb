' Tests the colour palette sample: its combos are filled from enums and each sets its own
' PaletteInfo setting, its check boxes turn options on and off, and these changes alter how the
' palette is drawn. Each test shows a fresh SamplesForm and closes it in Finally, finding controls
' by name across the whole control tree. Changes to the drawing are detected by comparing
' pixel-sampled snapshots taken before and after each setting.
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.UltraColorPalette
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    ''' <summary>
    ''' Single throws when a name matches no control or more than one, so a renamed control fails
    ''' the test at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_ListsEachEnumInItsCombo()
        Dim form As New SamplesForm()
        Try
            form.Show()
            ' The view style combo must hold one item per ColorPaletteViewStyle value, and the
            ' colour components combo must list HSL at index 1.
            Assert.Equal([Enum].GetValues(GetType(ColorPaletteViewStyle)).Length, Find(Of UltraComboEditor)(form, "uceViewStyle").Items.Count)
            Assert.Equal(ColorComponents.HSL, Find(Of UltraComboEditor)(form, "uceColorComponents").Items(1).DataValue)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Combos_SetPaletteSettingOfTheirOwn()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim info = Find(Of UltraColorPalette)(form, "ultraColorPalette1").PaletteInfo
            ' Index 2 of the view style combo gives Compact, index 2 of the components combo gives
            ' CMYK, and index 3 of the zoom area combo gives BottomLeft.
            Find(Of UltraComboEditor)(form, "uceViewStyle").SelectedIndex = 2
            Assert.Equal(ColorPaletteViewStyle.Compact, info.ViewStyle)
            Find(Of UltraComboEditor)(form, "uceColorComponents").SelectedIndex = 2
            Assert.Equal(ColorComponents.CMYK, info.ColorComponents)
            Find(Of UltraComboEditor)(form, "uceColorGrabberZoomAreaLocation").SelectedIndex = 3
            Assert.Equal(ColorGrabberZoomAreaLocation.BottomLeft, info.ColorGrabberZoomAreaLocation)
            ' ViewStyle is checked again last to show that the later combos left the earlier
            ' setting alone.
            Assert.Equal(ColorPaletteViewStyle.Compact, info.ViewStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CheckBoxes_TurnTheirPaletteOptionOnAndOff()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim info = Find(Of UltraColorPalette)(form, "ultraColorPalette1").PaletteInfo
            ' Each check box is paired with a getter for the PaletteInfo option it drives, and the
            ' getter is read again after every toggle.
            Dim pairs As New Dictionary(Of String, Func(Of DefaultableBoolean)) From {
                {"chkAllowAlpha", Function() info.AllowAlpha},
                {"chkShowColorGrabber", Function() info.ShowColorGrabber},
                {"chkShowCustomColors", Function() info.ShowCustomColors},
                {"chkShowOptionsButton", Function() info.ShowOptionsButton},
                {"chkShowSecondaryColor", Function() info.ShowSecondaryColor},
                {"chkShowSwapButton", Function() info.ShowSwapButton}}
            For Each pair In pairs
                Dim check = Find(Of UltraCheckEditor)(form, pair.Key)
                ' Toggling twice from whatever state the box starts in checks both the on and the
                ' off mapping, and leaves the box as it began.
                For i = 1 To 2
                    check.Checked = Not check.Checked
                    ' The option is a DefaultableBoolean, so a checked box must give True and a
                    ' cleared one False, never Default.
                    Assert.Equal(If(check.Checked, DefaultableBoolean.[True], DefaultableBoolean.[False]), pair.Value.Invoke())
                Next
            Next
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Renders the palette into a bitmap and joins the ARGB values of every third pixel, across and
    ''' down, into a string, so any change in the drawing within the sampled area changes the
    ''' string.
    ''' </summary>
    Private Shared Function Snapshot(palette As UltraColorPalette) As String
        Using bitmap As New Drawing.Bitmap(palette.Width, palette.Height)
            palette.DrawToBitmap(bitmap, New Drawing.Rectangle(Drawing.Point.Empty, bitmap.Size))
            Dim text As New Text.StringBuilder()
            For y = 0 To bitmap.Height - 1 Step 3
                ' Math.Min keeps x inside a narrow palette; a wider palette is sampled only across
                ' its left 260 pixels.
                For x = 0 To Math.Min(bitmap.Width, 260) - 1 Step 3
                    text.Append(bitmap.GetPixel(x, y).ToArgb())
                Next
            Next
            Return text.ToString()
        End Using
    End Function

    <Fact>
    Public Sub ViewStyleAndOptions_ChangeHowThePaletteIsDrawn()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim palette = Find(Of UltraColorPalette)(form, "ultraColorPalette1")
            ' Each snapshot is compared with the one before it, so each change in turn (view
            ' style, then alpha, then secondary colour) must alter the drawn pixels on its own.
            Dim standard = Snapshot(palette)
            Find(Of UltraComboEditor)(form, "uceViewStyle").SelectedIndex = 2
            Dim compact = Snapshot(palette)
            Assert.NotEqual(standard, compact)
            Find(Of UltraCheckEditor)(form, "chkAllowAlpha").Checked = False
            Dim noAlpha = Snapshot(palette)
            Assert.NotEqual(compact, noAlpha)
            Find(Of UltraCheckEditor)(form, "chkShowSecondaryColor").Checked = True
            Assert.NotEqual(noAlpha, Snapshot(palette))
        Finally
            form.Close()
        End Try
    End Sub

End Class
