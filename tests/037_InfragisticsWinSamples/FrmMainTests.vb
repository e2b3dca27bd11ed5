' Checks the glyph sample: the glyph style combo switches every check editor and the option set
' between standard, Office 2007 and custom image glyphs, and the two property grids edit the
' settings that custom glyphs are made from. Each test shows a fresh frmMain, which Dispose
' closes; the last test instead runs its own form through Application.Run and closes it from an
' Idle handler.
Imports Infragistics.Win
Imports Infragistics.Win.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' The forms of the tests share WinForms state: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit makes a new instance for each test, so each test starts from a freshly shown form.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly form As New frmMain()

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

    <Fact>
    Public Sub Start_ShowsCustomGlyphsMadeFromTheSettings()
        Assert.Equal("Custom", Find(Of ComboBox)("cboGlyphStyle").Text)
        Assert.IsType(Of CheckBoxImageGlyphInfo)(Find(Of UltraCheckEditor)("ultraCheckEditor1").GlyphInfo)
        Assert.IsType(Of RadioButtonImageGlyphInfo)(Find(Of UltraOptionSet)("ultraOptionSet1").GlyphInfo)
        Assert.Equal(1, Find(Of UltraOptionSet)("ultraOptionSet1").Value)
    End Sub

    <Fact>
    Public Sub GlyphStyleCombo_SwitchesBetweenStandardOffice2007AndCustomGlyphs()
        Dim combo = Find(Of ComboBox)("cboGlyphStyle")
        Dim check = Find(Of UltraCheckEditor)("ultraCheckEditor2")
        Dim options = Find(Of UltraOptionSet)("ultraOptionSet1")

        combo.SelectedIndex = 1
        ' Index 1 gives standard glyphs: no glyph info, no OS themes, no app styling, and the
        ' settings tabs disabled.
        Assert.Null(check.GlyphInfo)
        Assert.Equal(DefaultableBoolean.False, check.UseOsThemes)
        Assert.False(check.UseAppStyling)
        Assert.False(Find(Of TabControl)("tabControl1").Enabled)

        combo.SelectedIndex = 2
        ' Index 2 uses the shared Office 2007 glyph objects themselves, not copies of them.
        Assert.Same(UIElementDrawParams.Office2007CheckBoxGlyphInfo, check.GlyphInfo)
        Assert.Same(UIElementDrawParams.Office2007RadioButtonGlyphInfo, options.GlyphInfo)
        Assert.True(options.UseAppStyling)

        combo.SelectedIndex = 3
        Assert.IsType(Of CheckBoxImageGlyphInfo)(check.GlyphInfo)
        ' Index 3 builds image glyphs again from the settings and turns the settings tabs back on.
        Assert.True(Find(Of TabControl)("tabControl1").Enabled)
    End Sub

    <Fact>
    Public Sub CheckingAnEditor_ShowsItsStateAsItsText()
        Dim check = Find(Of UltraCheckEditor)("ultraCheckEditor2")
        check.CheckState = CheckState.Indeterminate
        ' The editor's text follows its check state and shows the state's name.
        Assert.Equal("Indeterminate", check.Text)
        check.CheckState = CheckState.Checked
        Assert.Equal("Checked", check.Text)
        check.CheckState = CheckState.Unchecked
        Assert.Equal("Unchecked", check.Text)
    End Sub

    <Fact>
    Public Sub EditingTheCheckBoxSettings_GivesEveryCheckEditorTheNewGlyph()
        Dim settings = DirectCast(Find(Of PropertyGrid)("propGridCheckBox").SelectedObject, CheckBoxGlyphSettings)
        ' Changing a setting rebuilds the glyph, and every check editor gets the new one.
        settings.Size = New Size(20, 20)

        Dim glyph = DirectCast(Find(Of UltraCheckEditor)("ultraCheckEditor1").GlyphInfo, CheckBoxImageGlyphInfo)
        Assert.Equal(New Size(20, 20), glyph.GlyphSize)
        Assert.IsType(Of CheckBoxImageGlyphInfo)(Find(Of UltraCheckEditor)("ultraCheckEditor3").GlyphInfo)
    End Sub

    <Fact>
    Public Sub EditingTheRadioButtonSettings_GivesTheOptionSetTheNewGlyph()
        Dim settings = DirectCast(Find(Of PropertyGrid)("propGridRadioButton").SelectedObject, RadioButtonGlyphSettings)
        Dim before = Find(Of UltraOptionSet)("ultraOptionSet1").GlyphInfo

        settings.BaseColor = Color.Red

        ' Any setting change gives the option set a new glyph object rather than changing the old
        ' one.
        Assert.NotSame(before, Find(Of UltraOptionSet)("ultraOptionSet1").GlyphInfo)
    End Sub

    <Fact>
    Public Sub BaseColor_DefaultsToSeaGreenForRadioButtons_AndRoyalBlueForCheckBoxes()
        Assert.Equal(Color.SeaGreen, New RadioButtonGlyphSettings().BaseColor)
        Assert.Equal(Color.RoyalBlue, New CheckBoxGlyphSettings().BaseColor)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheForm_AndEndsWhenItCloses()
        ' The fixture's form is closed first, so the Idle handler finds only the form that Run
        ' shows.
        form.Close()
        Dim shown As frmMain = Nothing
        Dim closeWhenShown As EventHandler = Nothing
        closeWhenShown = Sub(s, e)
                             shown = Application.OpenForms.OfType(Of frmMain)().FirstOrDefault()
                             If shown IsNot Nothing AndAlso shown.Visible Then
                                 RemoveHandler Application.Idle, closeWhenShown
                                 shown.Close()
                             End If
                         End Sub
        AddHandler Application.Idle, closeWhenShown

        ' Application.Run blocks until its form closes, which the Idle handler does once the form
        ' is visible.
        Application.Run(New frmMain())

        Assert.True(shown.IsDisposed)
    End Sub

End Class
