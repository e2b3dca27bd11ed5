' Exercises the tab sample form through its own controls. Each test shows a fresh form, looks up
' controls by name across nested containers, sets a combo, option set, check box or slider, and
' checks the matching tab control property. Clicks go to the control's protected OnMouseDown
' through reflection. The new-tab click aims at the button rectangle the control itself reports,
' so it does not depend on layout coordinates.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabs
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' The True argument also searches nested containers. Single throws when the name matches no
    ''' control or several, and DirectCast throws when the control isn't a T.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ' A click on the tab control's new tab button.
    Private Shared Sub ClickNewTabButton(tabs As UltraTabControl)
        ' NewTabButtonRectangle is non-public, so it is read by reflection. Pressing its centre
        ' keeps the press inside the button: a 20 x 12 button at (100, 6) gets the press at (110,
        ' 12).
        Dim button = DirectCast(GetType(UltraTabControlBase).GetProperty("NewTabButtonRectangle", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tabs), Rectangle)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, button.X + button.Width \ 2, button.Y + button.Height \ 2, 0)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, New Object() {args})
    End Sub

    <Fact>
    Public Sub Load_AddsTenTabsAndFillsTheCombos()
        Using form As New SampleForm()
            form.Show()
            Dim tabs = Find(Of UltraTabControl)(form, "ultraTabControl1")
            Assert.Equal(10, tabs.Tabs.Count)
            ' Load names its tabs with a space, "Tab 1" to "Tab 10", while a tab added by the
            ' button is named without one, as "Tab11".
            Assert.Equal("Tab 10", tabs.Tabs(9).Text)
            Assert.Equal(NewTabButtonLocation.AfterLastTab, tabs.NewTabButtonLocation)
            Assert.False(Find(Of Control)(form, "gbxSelectiveOptions").Enabled)
            Assert.Equal("Tab 1", Find(Of Control)(form, "tbSharedPane").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NewTabButton_AddsANumberedTabAndShowsItsName()
        Using form As New SampleForm()
            form.Show()
            Dim tabs = Find(Of UltraTabControl)(form, "ultraTabControl1")
            ClickNewTabButton(tabs)
            Assert.Equal(11, tabs.Tabs.Count)
            ' The new tab is appended at index 10 and becomes the selected tab, which also updates
            ' the shared pane.
            Assert.Same(tabs.Tabs(10), tabs.SelectedTab)
            Assert.Equal("Tab11", tabs.Tabs(10).Text)
            Assert.Equal("Tab11", Find(Of Control)(form, "tbSharedPane").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingATab_ShowsItsNameInTheSharedPane()
        Using form As New SampleForm()
            form.Show()
            Dim tabs = Find(Of UltraTabControl)(form, "ultraTabControl1")
            ' Tabs are zero-based, so index 4 is the fifth tab.
            tabs.SelectedTab = tabs.Tabs(4)
            Assert.Equal("Tab 5", Find(Of Control)(form, "tbSharedPane").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LocationCombosAndClosingCheckBox_SetTheTabControl()
        Using form As New SampleForm()
            form.Show()
            Dim tabs = Find(Of UltraTabControl)(form, "ultraTabControl1")
            ' The combos are driven by index: index 1 of the new-tab combo maps to Hidden and
            ' index 3 of the close-button combo maps to Tab. Reordering their items changes these
            ' outcomes.
            Find(Of UltraComboEditor)(form, "cmbNewTabBtnLocation").SelectedIndex = 1
            Assert.Equal(NewTabButtonLocation.Hidden, tabs.NewTabButtonLocation)
            Find(Of UltraComboEditor)(form, "cmbCloseBtnLocation").SelectedIndex = 3
            Assert.Equal(TabCloseButtonLocation.Tab, tabs.CloseButtonLocation)
            Find(Of UltraCheckEditor)(form, "chkAllowTabClosing").Checked = True
            Assert.True(tabs.AllowTabClosing)
        End Using
    End Sub

    <Fact>
    Public Sub SelectiveScrollOptions_AreOpenOnlyWithScrollingOnAndSelectiveChosen()
        Using form As New SampleForm()
            form.Show()
            Dim tabs = Find(Of UltraTabControl)(form, "ultraTabControl1")
            Dim selective = Find(Of Control)(form, "gbxSelectiveOptions")
            ' Index 3 turns scroll buttons to Always. The selective group stays disabled until
            ' option 0 is also picked.
            Find(Of UltraComboEditor)(form, "cmbScrollButtons").SelectedIndex = 3
            Assert.Equal(TabScrollButtons.Always, tabs.ScrollButtons)
            Assert.False(selective.Enabled)
            Find(Of UltraOptionSet)(form, "optionScrollBtnTypes").CheckedIndex = 0
            Assert.True(selective.Enabled)
            ' Masking with Default isolates the default button bits. Option 0 clears them all to
            ' None, and option 1 sets them all again.
            Assert.Equal(ScrollButtonTypes.None, tabs.ScrollButtonTypes And ScrollButtonTypes.Default)
            Find(Of UltraOptionSet)(form, "optionScrollBtnTypes").CheckedIndex = 1
            Assert.False(selective.Enabled)
            Assert.Equal(ScrollButtonTypes.Default, tabs.ScrollButtonTypes And ScrollButtonTypes.Default)
        End Using
    End Sub

    <Fact>
    Public Sub ScrollButtonCheckBoxes_EachTurnOneButtonTypeOnAndOff()
        Using form As New SampleForm()
            form.Show()
            Dim tabs = Find(Of UltraTabControl)(form, "ultraTabControl1")
            ' Mask of the three bits the check boxes drive, so the asserts ignore ThumbBar and any
            ' other bit.
            Dim shown = ScrollButtonTypes.FirstLastTab Or ScrollButtonTypes.NextPrevPage Or ScrollButtonTypes.NextPrevTab
            Find(Of UltraComboEditor)(form, "cmbScrollButtons").SelectedIndex = 3
            Find(Of UltraOptionSet)(form, "optionScrollBtnTypes").CheckedIndex = 0
            Find(Of UltraCheckEditor)(form, "chkFirstLastTab").Checked = True
            Find(Of UltraCheckEditor)(form, "chkNextPrevPage").Checked = True
            Assert.Equal(ScrollButtonTypes.FirstLastTab Or ScrollButtonTypes.NextPrevPage, tabs.ScrollButtonTypes And shown)
            Find(Of UltraCheckEditor)(form, "chkNextPrevTab").Checked = True
            ' Unchecking clears only its own bit, so NextPrevPage, set earlier, stays set.
            Find(Of UltraCheckEditor)(form, "chkFirstLastTab").Checked = False
            Assert.Equal(ScrollButtonTypes.NextPrevTab Or ScrollButtonTypes.NextPrevPage, tabs.ScrollButtonTypes And shown)
            Find(Of UltraCheckEditor)(form, "chkThumb").Checked = True
            ' The scroll-track group follows the thumb check box: it is enabled when the box is
            ' checked and disabled when it is not.
            Assert.Equal(ScrollButtonTypes.ThumbBar, tabs.ScrollButtonTypes And ScrollButtonTypes.ThumbBar)
            Assert.True(Find(Of Control)(form, "gbxScrollTrack").Enabled)
            Find(Of UltraCheckEditor)(form, "chkThumb").Checked = False
            Assert.False(Find(Of Control)(form, "gbxScrollTrack").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ScrollTrackSlider_SetsTheTrackExtent()
        Using form As New SampleForm()
            form.Show()
            ' The slider value is copied unchanged to ScrollTrackExtent and shown as text in the
            ' label.
            Find(Of UltraTrackBar)(form, "scrollTrackBar").Value = 120
            Assert.Equal(120, Find(Of UltraTabControl)(form, "ultraTabControl1").ScrollTrackExtent)
            Assert.Equal("120", Find(Of Control)(form, "lblScrollTrack").Text)
        End Using
    End Sub

End Class
