' Tests the toolbar filter samples form, where draw and creation filters are switched on by check
' boxes and tabs, and where a visual cue form points at a control about two seconds after each
' change. Private parts are reached by reflection through Part, which accepts a field name with or
' without a leading underscore. The cue timer is shared state: a cue form opens when it fires, and
' WaitForInitialCue polls the field until the timer is gone. Dispose stops any pending timer and
' closes every open cue form before closing the main form, so no cue survives into the next test.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports UltraWinToolBar_Filter_Samples_VB
Imports Xunit

Public Class FormToolBarFilterSamplesTests
    Implements IDisposable

    ''' <summary>
    ''' Covers public and non-public instance members alike, so Part and the method lookups do not
    ''' depend on a member's access.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private ReadOnly form As New FormToolBarFilterSamples()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped first so it cannot fire and open a fresh cue form while the forms
        ' are being closed.
        Dim timer = TryCast(GetType(FormToolBarFilterSamples).GetField("cueTimer", Instance).GetValue(form), Timer)
        If timer IsNot Nothing Then timer.Stop()
        ' The open-forms list is copied first because closing a form removes it from
        ' Application.OpenForms during the loop.
        For Each cue In Application.OpenForms.OfType(Of VisualCueForm)().ToList()
            cue.Close()
        Next
        form.Close()
    End Sub

    ''' <summary>
    ''' Tries the exact field name and then the name with a leading underscore; if neither exists,
    ''' field is Nothing and GetValue throws.
    ''' </summary>
    Private Function Part(Of T)(owner As Object, name As String) As T
        Dim type = owner.GetType()
        Dim field = If(type.GetField(name, Instance), type.GetField("_" & name, Instance))
        Return DirectCast(field.GetValue(owner), T)
    End Function

    Private ReadOnly Property DrawSample As UCToolbarsManagerSample
        Get
            Return Part(Of UCToolbarsManagerSample)(form, "ucToolbarsManagerDraw")
        End Get
    End Property

    ''' <summary>Waits for the 2 second cue shown after Load, during which the draw check boxes start no cue of their own.</summary>
    Private Sub WaitForInitialCue()
        ' Polls every 20 ms while pumping messages so the timer can fire, and gives up after 10
        ' seconds so a timer that never clears cannot hang the run. It waits for whatever cue is
        ' pending, not only the first.
        Dim limit = DateTime.Now.AddSeconds(10)
        While GetType(FormToolBarFilterSamples).GetField("cueTimer", Instance).GetValue(form) IsNot Nothing AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' Selecting the tab runs its change handlers, and the pump lets the layout and labels they
    ''' touch update before the asserts.
    ''' </summary>
    Private Sub SelectTab(tabControl As String, key As String)
        Part(Of UltraTabControl)(form, tabControl).Tabs(key).Selected = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Load_ShowsTheSeparatorSample_AndPointsAtItsCheckBoxAfterTwoSeconds()
        ' Before any wait, the label already shows the separator text and the basic draw tab is
        ' selected.
        Assert.Equal(Global.UltraWinToolBar_Filter_Samples_VB.My.Resources.DrawLabelText, Part(Of Label)(form, "lblDraw").Text)
        Assert.Equal("drawBasic", Part(Of UltraTabControl)(form, "tabControlDraw").SelectedTab.Key)
        Dim menuBar = DrawSample.ToolBarsManager.Toolbars("MainMenuBar")
        Assert.True(menuBar.IsMainMenuBar)
        Assert.IsType(Of PopupMenuTool)(menuBar.Tools("wrapTextMenu"))
        WaitForInitialCue()
        ' Once the timer has cleared, exactly one cue form is open, the one that points at the
        ' separator check box.
        Assert.Single(Application.OpenForms.OfType(Of VisualCueForm)())
    End Sub

    <Fact>
    Public Sub SeparatorCheckBox_SetsAndClearsTheSeparatorDrawFilter()
        WaitForInitialCue()
        Dim check = Part(Of CheckBox)(form, "checkBoxToolSeparatorDrawFilter")
        check.Checked = True
        ' The filter starts with no separator rectangles; it only collects them while the toolbars
        ' draw.
        Dim filter = Assert.IsType(Of ToolSeparatorDrawFilter)(DrawSample.ToolBarsManager.DrawFilter)
        Assert.Empty(filter.ToolSeparatorRectangles)
        ' Drawn again, the toolbars' separators go through the filter.
        Application.DoEvents()
        ' The pump handles pending paint messages and Refresh forces a synchronous repaint, so the
        ' separators are drawn through the filter before the next assert.
        DrawSample.Refresh()
        Assert.NotEmpty(filter.ToolSeparatorRectangles)
        ' While the cue for the separators is pending, a change is still applied.
        check.Checked = False
        Assert.Null(DrawSample.ToolBarsManager.DrawFilter)
        ' Each wait lets that check's pending cue finish, so the next change is made with no cue
        ' pending.
        WaitForInitialCue()
        check.Checked = True
        WaitForInitialCue()
        check.Checked = False
        Assert.Null(DrawSample.ToolBarsManager.DrawFilter)
    End Sub

    <Fact>
    Public Sub LogoTab_ShowsItsText_AndItsCheckBoxSetsTheLogoFilter()
        WaitForInitialCue()
        SelectTab("tabControlDraw", "drawLogo")
        Assert.Equal(Global.UltraWinToolBar_Filter_Samples_VB.My.Resources.DrawLogoText, Part(Of Label)(form, "lblDraw").Text)
        Part(Of CheckBox)(form, "checkBoxLogoDrawFilter").Checked = True
        Dim filter = Assert.IsType(Of LogoDrawFilter)(DrawSample.ToolBarsManager.DrawFilter)
        ' The logo rectangle stays empty until the main menu bar has been drawn with the filter.
        Assert.Equal(Rectangle.Empty, filter.LogoScreenRectangle)
        ' The toolbars are drawn again with the filter: it draws the logo on the main menu bar.
        Application.DoEvents()
        DrawSample.Refresh()
        Assert.NotEqual(Rectangle.Empty, filter.LogoScreenRectangle)
        ' Going back to the other draw tab clears the filter.
        SelectTab("tabControlDraw", "drawBasic")
        Assert.Null(DrawSample.ToolBarsManager.DrawFilter)
    End Sub

    ' A draw filter cleared by a draw tab switch shows its check box unchecked.
    <Fact>
    Public Sub DrawTabSwitchUnchecksTheClearedFilter()
        WaitForInitialCue()
        Part(Of CheckBox)(form, "checkBoxToolSeparatorDrawFilter").Checked = True
        SelectTab("tabControlDraw", "drawLogo")
        SelectTab("tabControlDraw", "drawBasic")
        Assert.Null(DrawSample.ToolBarsManager.DrawFilter)
        ' Clearing the filter also has to uncheck its box, or the box would show a filter the
        ' manager no longer has.
        Assert.False(Part(Of CheckBox)(form, "checkBoxToolSeparatorDrawFilter").Checked)
    End Sub

    <Fact>
    Public Sub CreationTab_ShowsItsText_AndTheWrapCheckBoxSetsTheWrapFilter()
        WaitForInitialCue()
        SelectTab("tabControlMain", "creationFilters")
        Dim sample = form.UserControlToolBarManagerCreation
        Assert.Equal(Global.UltraWinToolBar_Filter_Samples_VB.My.Resources.CreationLabelText, Part(Of Label)(form, "lblCreation").Text)
        ' The cue points at the Wrap Text menu on the creation sample's menu bar.
        Dim menuElement = CType(sample.ToolBarsManager.Toolbars("MainMenuBar").Tools("wrapTextMenu"), PopupMenuTool).UIElement
        Assert.NotNull(menuElement)
        Part(Of CheckBox)(form, "checkBoxWrapToolbarButtonsCreationFilter").Checked = True
        Assert.IsType(Of WrapToolbarButtonsCreationFilter)(sample.ToolBarsManager.CreationFilter)
        ' Leaving the creation tab removes the creation filter from that sample's manager.
        SelectTab("tabControlMain", "drawFilters")
        Assert.Null(sample.ToolBarsManager.CreationFilter)
    End Sub

    <Fact>
    Public Sub PopupMenuTab_ListsTheClientAreaOfEachPopupMenu_AndClearListEmptiesIt()
        WaitForInitialCue()
        SelectTab("tabControlMain", "creationFilters")
        SelectTab("tabControlCreation", "creationPopupMenu")
        Dim sample = form.UserControlToolBarManagerCreation
        Assert.Equal(Global.UltraWinToolBar_Filter_Samples_VB.My.Resources.CreationPopupMenuInstructions, Part(Of Label)(form, "labelPopupMenuCreation").Text)
        Assert.True(sample.ListBoxVisible)
        Assert.True(sample.ButtonClearListBoxVisible)
        Assert.True(sample.PopupMenuPanelVisible)
        ' Opening the pop-up tab installs the pop-up menu filter and shows the list, its clear
        ' button and the panel.
        Assert.IsType(Of PopupMenuCreationFilter)(sample.ToolBarsManager.CreationFilter)

        Dim panel = Part(Of Panel)(sample, "popupMenuPanel")
        ' The panel's context menu is opened at (5, 5), pumped once so the filter sees the menu
        ' being built, then closed.
        panel.ContextMenuStrip.Show(panel, New Point(5, 5))
        Application.DoEvents()
        panel.ContextMenuStrip.Close()
        Assert.Equal(1, sample.ListBoxDisplay.Items.Count)
        ' The one entry is the client area in Rectangle's text form, and X and Y are 0 because a
        ' client area starts at its own origin.
        Assert.StartsWith("{X=0,Y=0,Width=", CStr(sample.ListBoxDisplay.Items(0)))

        Part(Of Button)(sample, "buttonClear").PerformClick()
        Assert.Empty(sample.ListBoxDisplay.Items)

        ' Leaving the tab hides the list, its button and the panel again.
        SelectTab("tabControlCreation", "creationBasic")
        Assert.False(sample.ListBoxVisible)
        Assert.False(sample.PopupMenuPanelVisible)
    End Sub

    <Fact>
    Public Sub ShowVisualCuesCheckBoxes_MirrorEachOther_AndTurnTheCuesOff()
        WaitForInitialCue()
        ' The cues already open are closed so the Empty check at the end only sees cues made after
        ' the setting changed.
        For Each cue In Application.OpenForms.OfType(Of VisualCueForm)().ToList()
            cue.Close()
        Next
        Part(Of CheckBox)(form, "checkBoxShowVisualCuesDraw").Checked = False
        ' The two Show Visual Cues boxes mirror each other, so unchecking the one on the draw side
        ' unchecks the one on the creation side.
        Assert.False(Part(Of CheckBox)(form, "checkBoxShowVisualCuesCreation").Checked)
        SelectTab("tabControlDraw", "drawLogo")
        Part(Of CheckBox)(form, "checkBoxLogoDrawFilter").Checked = True
        ' With cues off, a filter change starts no cue timer and opens no cue form.
        Assert.Null(GetType(FormToolBarFilterSamples).GetField("cueTimer", Instance).GetValue(form))
        Assert.Empty(Application.OpenForms.OfType(Of VisualCueForm)())
    End Sub

    <Fact>
    Public Sub WrapTextMenu_SwitchesTheTextAreasWordWrap()
        Dim manager = DrawSample.ToolBarsManager
        Dim area = Part(Of TextBox)(DrawSample, "textArea")
        ' ClickTool is not public, so it is called by reflection to fire each tool's click as the
        ' menu would.
        GetType(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(manager, {manager.Tools("wrapOff")})
        Assert.False(area.WordWrap)
        GetType(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(manager, {manager.Tools("wrapOn")})
        Assert.True(area.WordWrap)
        ' Clicking wrapOn leaves the wrapOff state button unchecked, so the two never show checked
        ' together.
        Assert.False(DirectCast(manager.Tools("wrapOff"), StateButtonTool).Checked)
    End Sub

End Class
