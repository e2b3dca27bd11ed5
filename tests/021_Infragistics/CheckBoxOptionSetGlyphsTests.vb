' Tests the glyph sample for check boxes and option sets: the glyph style combo, the custom glyphs
' built from the two property-grid settings objects, and the check state shown as text. xUnit
' creates a new instance of the class for each test, so the constructor shows a fresh form and
' pumps its Load, and Dispose closes it afterwards. No form state carries from one test to the
' next. The assembly-level attribute applies to every test class in the assembly.
Imports System.Drawing
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

' The forms of the tests share WinForms state: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CheckBoxOptionSetGlyphsTests
    Implements IDisposable

    ''' <summary>
    ''' Created together with each test class instance, so each test gets its own form.
    ''' </summary>
    Private ReadOnly form As New CheckBoxOptionSetGlyphs()

    Public Sub New()
        form.Show()
        ' DoEvents lets Load run before any test reads the controls.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing a form that was shown modelessly also disposes it.
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' The search includes nested controls, such as those on tab pages, and Single throws
        ' unless exactly one control has the name.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_ShowsCustomGlyphsMadeFromTheSettings()
        Assert.Equal("Custom", Find(Of UltraComboEditor)("cmbGlyphStyle").Text)
        Assert.IsType(Of CheckBoxImageGlyphInfo)(Find(Of UltraCheckEditor)("chk1").GlyphInfo)
        Assert.IsType(Of RadioButtonImageGlyphInfo)(Find(Of UltraOptionSet)("ultraOptionSet1").GlyphInfo)
        Assert.Equal("None", Find(Of UltraCheckEditor)("chk2").StyleLibraryName)
    End Sub

    <Fact>
    Public Sub GlyphStyleCombo_SwitchesBetweenStandardOffice2007AndCustomGlyphs()
        Dim combo = Find(Of UltraComboEditor)("cmbGlyphStyle")
        Dim check = Find(Of UltraCheckEditor)("chk3")
        Dim options = Find(Of UltraOptionSet)("ultraOptionSet1")

        ' Index 0 selects standard glyphs: no glyph info, OS themes on, and the settings tabs
        ' disabled. Index 1 is not exercised.
        combo.SelectedIndex = 0
        Assert.Null(check.GlyphInfo)
        Assert.Equal(DefaultableBoolean.True, options.UseOsThemes)
        Assert.False(Find(Of UltraTabControl)("ultraTabControl1").Enabled)

        combo.SelectedIndex = 2
        ' Office 2007 glyphs are the shared static instances from UIElementDrawParams, which is
        ' why Assert.Same is used.
        Assert.Same(UIElementDrawParams.Office2007CheckBoxGlyphInfo, check.GlyphInfo)
        Assert.Same(UIElementDrawParams.Office2007RadioButtonGlyphInfo, options.GlyphInfo)

        combo.SelectedIndex = 3
        ' Switching back to the custom style builds image glyphs again and re-enables the tabs.
        Assert.IsType(Of CheckBoxImageGlyphInfo)(check.GlyphInfo)
        Assert.True(Find(Of UltraTabControl)("ultraTabControl1").Enabled)
    End Sub

    <Fact>
    Public Sub CheckingAnEditor_ShowsItsStateAsItsText()
        Dim check = Find(Of UltraCheckEditor)("chk1")
        ' Each state change is expected to set Text to the CheckState member's name.
        check.CheckState = CheckState.Unchecked
        Assert.Equal("Unchecked", check.Text)
        check.CheckState = CheckState.Indeterminate
        Assert.Equal("Indeterminate", check.Text)
        check.CheckState = CheckState.Checked
        Assert.Equal("Checked", check.Text)
    End Sub

    <Fact>
    Public Sub EditingTheCheckBoxSettings_GivesEveryCheckEditorTheNewGlyph()
        Dim settings = DirectCast(Find(Of PropertyGrid)("propGridCheckBox").SelectedObject, CheckBoxGlyphSettings)
        ' Changing one property on the grid's settings object is expected to rebuild the check box
        ' glyph.
        settings.Size = New Size(18, 18)

        Dim glyph = DirectCast(Find(Of UltraCheckEditor)("chk1").GlyphInfo, CheckBoxImageGlyphInfo)
        Assert.Equal(New Size(18, 18), glyph.GlyphSize)
        ' chk1 and chk2 share one glyph object, so a single rebuild reaches every check editor.
        Assert.Same(glyph, Find(Of UltraCheckEditor)("chk2").GlyphInfo)
    End Sub

    <Fact>
    Public Sub EditingTheOptionSetSettings_GivesTheOptionSetTheNewGlyph()
        Dim settings = DirectCast(Find(Of PropertyGrid)("propGridOptionSet").SelectedObject, RadioButtonGlyphSettings)
        Dim before = Find(Of UltraOptionSet)("ultraOptionSet1").GlyphInfo
        settings.BaseColor = Color.Orange
        ' A colour change gives the option set a new glyph object instead of altering the old one.
        Assert.NotSame(before, Find(Of UltraOptionSet)("ultraOptionSet1").GlyphInfo)
    End Sub

    <Fact>
    Public Sub EditedCustomGlyphs_AreDrawnInTheirColour()
        DirectCast(Find(Of PropertyGrid)("propGridCheckBox").SelectedObject, CheckBoxGlyphSettings).BaseColor = Color.Red
        DirectCast(Find(Of PropertyGrid)("propGridOptionSet").SelectedObject, RadioButtonGlyphSettings).BaseColor = Color.Blue
        ' The thresholds allow for blended edge pixels: a pixel counts as red with red above 200
        ' and green and blue under 60, and the blue test is the mirror of that.
        Assert.True(Shows(Find(Of UltraCheckEditor)("chk1"), Function(c) c.R > 200 AndAlso c.G < 60 AndAlso c.B < 60))
        Assert.True(Shows(Find(Of UltraOptionSet)("ultraOptionSet1"), Function(c) c.B > 200 AndAlso c.R < 60 AndAlso c.G < 60))
    End Sub

    ' Whether the control, as it paints itself, shows a pixel of the colour.
    Private Shared Function Shows(control As Control, colour As Func(Of Color, Boolean)) As Boolean
        ' The bitmap has the control's size; a control with zero width or height would make the
        ' Bitmap constructor throw ArgumentException.
        Using bitmap As New Bitmap(control.Width, control.Height)
            ' DrawToBitmap renders the control as it paints itself, so the scan sees the glyph's
            ' actual pixels.
            control.DrawToBitmap(bitmap, New Rectangle(Point.Empty, control.Size))
            For x = 0 To bitmap.Width - 1
                For y = 0 To bitmap.Height - 1
                    ' The scan goes column by column and stops at the first pixel that passes the
                    ' test.
                    If colour(bitmap.GetPixel(x, y)) Then Return True
                Next
            Next
        End Using
        ' Reached only when no pixel in the control matched.
        Return False
    End Function

End Class
