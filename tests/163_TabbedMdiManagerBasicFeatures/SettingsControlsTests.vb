' Checks the tabbed MDI settings controls, each bound to a manager or a standalone settings
' object, in both directions. An edit in a control must land on the settings at once, and a change
' on the settings must appear in the control. Host shows each control docked on a bare form before
' the test runs. Other tests cover the combos that list a manager's settings on Enter, the dialog
' base's naming of its component, and the dialog's layout, checked by AssertLaidOut.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinTabs
Imports TabbedMdiManager_Basic_Features
Imports Xunit

' The part holds the sample's settings controls and dialogs but not the main dialog that hosts
' them, so each control is hosted here on a form of its own, as the main dialog would.
Public Class SettingsControlsTests

    ''' <summary>
    ''' Docking to fill and showing the form gives the control its handle and size before binding.
    ''' The form is closed in Finally even when an assertion fails.
    ''' </summary>
    Private Shared Sub Host(control As Control, test As Action)
        Dim form As New Form()
        Try
            control.Dock = DockStyle.Fill
            form.Controls.Add(control)
            form.Show()
            test()
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Searches nested children as well as direct ones; Single throws when the name is missing or
    ''' used twice.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(parent As Control, name As String) As T
        Return DirectCast(parent.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub GeneralProperties_ShowTheManagersSettings_AndWriteChangesBack()
        Dim manager As New UltraTabbedMdiManager()
        Dim control As New TabbedMdiGeneralPropertiesControl()
        Host(control, Sub()
                          ' The manager is bound after Show, so the control fills itself from the
                          ' manager while on screen.
                          control.Manager = manager
                          Assert.True(control.Enabled)
                          Assert.True(control.chkAllowHorizontalGroups.Checked)
                          ' The combo holds the enum values themselves, so its selected item
                          ' compares equal to the manager's ViewStyle.
                          Assert.Equal(manager.ViewStyle, control.cboViewStyle.SelectedItem)

                          ' Each edit below is read back from the manager straight away, which
                          ' shows that the control writes through on every change with no apply
                          ' step.
                          control.chkAllowHorizontalGroups.Checked = False
                          Assert.False(manager.AllowHorizontalTabGroups)
                          control.chkSupportThemes.Checked = False
                          Assert.Equal(DefaultableBoolean.False, manager.UseOsThemes)
                          control.cboViewStyle.SelectedItem = ViewStyle.Office2007
                          Assert.Equal(ViewStyle.Office2007, manager.ViewStyle)
                          control.cboBorderStyle.SelectedItem = MdiClientBorderStyle.None
                          Assert.Equal(MdiClientBorderStyle.None, manager.BorderStyle)
                          ' The spinner's Decimal value of 3 reaches the manager as the integer 3.
                          control.udMaxTabGroups.Value = 3
                          Assert.Equal(3, manager.MaxTabGroups)
                          ' A checked box maps to DefaultableBoolean.True; Unchecked maps to
                          ' False, as the tab settings test shows.
                          control.chkAllowNestedTabGroups.CheckState = CheckState.Checked
                          Assert.Equal(DefaultableBoolean.True, manager.AllowNestedTabGroups)
                      End Sub)
    End Sub

    <Fact>
    Public Sub GeneralProperties_FollowAChangeMadeOnTheManager()
        Dim manager As New UltraTabbedMdiManager()
        Dim control As New TabbedMdiGeneralPropertiesControl()
        Host(control, Sub()
                          control.Manager = manager
                          manager.ShowToolTips = False
                          Assert.False(control.chkShowTooltips.Checked)
                          manager.SplitterWidth = 9
                          ' 9D is needed because the spinner's Value is a Decimal, and a boxed
                          ' Integer 9 would not equal it.
                          Assert.Equal(9D, control.udSplitterWidth.Value)
                      End Sub)
    End Sub

    <Fact>
    Public Sub GeneralProperties_WithoutAManager_AreClearedAndDisabled()
        Dim control As New TabbedMdiGeneralPropertiesControl()
        Host(control, Sub()
                          ' A manager is bound first, so the test covers the change from a manager
                          ' to none rather than the control's initial state.
                          control.Manager = New UltraTabbedMdiManager()
                          control.Manager = Nothing
                          Assert.False(control.Enabled)
                          ' Once cleared, the three-state box shows Indeterminate and the combo
                          ' holds no entries.
                          Assert.Equal(CheckState.Indeterminate, control.chkAllowMaximize.CheckState)
                          Assert.Equal(0, control.cboViewStyle.Items.Count)
                      End Sub)
    End Sub

    <Fact>
    Public Sub TabSettings_ShowTheSettings_AndWriteChangesBack()
        Dim manager As New UltraTabbedMdiManager()
        Dim control As New TabSettingsControl()
        Host(control, Sub()
                          control.TabSettings = manager.TabSettings
                          Assert.True(control.Enabled)
                          Assert.Equal(4, control.cboAppearances.Items.Count)
                          ' The grid is handed the settings' own appearance object, as Assert.Same
                          ' shows, so edits in the grid change the manager directly.
                          Assert.Same(manager.TabSettings.ActiveTabAppearance, control.propGridAppearances.SelectedObject)
                          control.cboAppearances.SelectedIndex = 3
                          ' Index 3, the last of the four entries, selects TabAppearance.
                          Assert.Same(manager.TabSettings.TabAppearance, control.propGridAppearances.SelectedObject)

                          control.cboTabCloseAction.SelectedItem = MdiTabCloseAction.Hide
                          Assert.Equal(MdiTabCloseAction.Hide, manager.TabSettings.TabCloseAction)
                          ' This combo is looked up by name rather than by a field on the control.
                          Find(Of ComboBox)(control, "cboCloseButtonVisibility").SelectedItem = TabCloseButtonVisibility.Always
                          Assert.Equal(TabCloseButtonVisibility.Always, manager.TabSettings.CloseButtonVisibility)
                          control.chkAllowClose.CheckState = CheckState.Unchecked
                          Assert.Equal(DefaultableBoolean.False, manager.TabSettings.AllowClose)
                          control.chkHotTrack.CheckState = CheckState.Checked
                          Assert.Equal(DefaultableBoolean.True, manager.TabSettings.HotTrack)
                          control.upTabWidth.Value = 120
                          Assert.Equal(120, manager.TabSettings.TabWidth)
                      End Sub)
    End Sub

    <Fact>
    Public Sub TabSettings_FollowAChangeMadeOnTheSettings()
        ' The settings object here has no manager, so the control works on a bare MdiTabSettings
        ' too.
        Dim settings As New MdiTabSettings()
        Dim control As New TabSettingsControl()
        Host(control, Sub()
                          control.TabSettings = settings
                          settings.AllowDrag = MdiTabDragStyle.None
                          ' The change is made on the settings, not the control, and must still
                          ' show in the combo.
                          Assert.Equal(MdiTabDragStyle.None, control.cboAllowDrag.SelectedItem)
                      End Sub)
    End Sub

    <Fact>
    Public Sub TabGroupSettings_ShowTheSettings_AndWriteChangesBack()
        Dim settings As New MdiTabGroupSettings()
        Dim control As New TabGroupSettingsControl()
        Host(control, Sub()
                          control.TabGroupSettings = settings
                          ' Group settings list seven appearances, against four for tab settings.
                          Assert.Equal(7, control.cboAppearances.Items.Count)
                          control.cboTabStyle.SelectedItem = TabStyle.VisualStudio2005
                          Assert.Equal(TabStyle.VisualStudio2005, settings.TabStyle)
                          control.udTabsPerRow.Value = 4
                          Assert.Equal(4, settings.TabsPerRow)
                          control.udTabPaddingWidth.Value = 6
                          control.udTabPaddingHeight.Value = 2
                          ' The two spinners combine into one TabPadding size, with the width from
                          ' the first (6) and the height from the second (2).
                          Assert.Equal(New Size(6, 2), settings.TabPadding)
                          control.chkAllowDrop.CheckState = CheckState.Unchecked
                          Assert.Equal(DefaultableBoolean.False, settings.AllowDrop)
                          ' Re-selects the value the settings already hold; the test passes as
                          ' long as this raises nothing.
                          Find(Of ComboBox)(control, "cboCloseButtonLocation").SelectedItem = settings.CloseButtonLocation
                      End Sub)
    End Sub

    <Fact>
    Public Sub TabGroupSettings_InterTabSpacing_FromTheSpinner_ShowsAsACheckedBox()
        Dim settings As New MdiTabGroupSettings()
        Dim control As New TabGroupSettingsControl()
        Host(control, Sub()
                          control.TabGroupSettings = settings
                          ' Fresh settings leave the spacing at its default, so the box starts
                          ' unchecked.
                          Assert.False(control.chkUseInterTabSpacing.Checked)
                          control.udInterTabSpacing.Value = 5
                          Assert.Equal(5, settings.InterTabSpacing.Value)
                          ' Setting the spinner gives the spacing the value 5 and ticks the box to
                          ' match.
                          Assert.True(control.chkUseInterTabSpacing.Checked)
                      End Sub)
    End Sub

    <Fact>
    Public Sub TabGroupSettings_CheckingTheSpacingBox_AppliesTheSpinnerSpacing_AndEnablesTheSpinner()
        Dim settings As New MdiTabGroupSettings()
        Dim control As New TabGroupSettingsControl()
        Host(control, Sub()
                          control.TabGroupSettings = settings
                          control.chkUseInterTabSpacing.Checked = True
                          ' Ticking the box alone gives the spacing the spinner's value, so it is
                          ' no longer the default, and the spinner is enabled.
                          Assert.False(settings.InterTabSpacing.IsDefault)
                          Assert.True(control.udInterTabSpacing.Enabled)
                      End Sub)
    End Sub

    <Fact>
    Public Sub TabGroupSettings_ScrollButtonTypes_AreTheCheckedOnes_OrTheDropDownMenu()
        Dim settings As New MdiTabGroupSettings()
        Dim control As New TabGroupSettingsControl()
        Host(control, Sub()
                          control.TabGroupSettings = settings
                          control.chkScrollButtonTypes.Checked = True
                          ' The single box stands for the drop-down menu alone.
                          Assert.Equal(ScrollButtonTypes.DropDownMenu, settings.ScrollButtonTypes)
                          control.chkScrollButtonTypes.Checked = False
                          control.chkLstScrollButtonTypes.SetItemChecked(0, True)
                          control.chkLstScrollButtonTypes.SetItemChecked(3, True)
                          ' With the box cleared, the checked list items are combined with Or;
                          ' item 0 gives Previous and item 3 gives Last.
                          Assert.Equal(ScrollButtonTypes.Previous Or ScrollButtonTypes.Last, settings.ScrollButtonTypes)
                      End Sub)
    End Sub

    <Fact>
    Public Sub SettingsCombos_ListTheManagersSettings_WhenEntered()
        Dim manager As New UltraTabbedMdiManager()
        Dim tabCombo As New TabSettingsCombo()
        Dim groupCombo As New TabGroupSettingsCombo()
        Dim form As New Form()
        Try
            form.Controls.Add(tabCombo)
            form.Controls.Add(groupCombo)
            form.Show()
            tabCombo.Manager = manager
            groupCombo.Manager = manager
            ' OnEnter is called by reflection, because the form need not take focus, and the
            ' combos fill their lists only on Enter.
            Dim onEnter = GetType(Control).GetMethod("OnEnter", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            onEnter.Invoke(tabCombo, New Object() {EventArgs.Empty})
            onEnter.Invoke(groupCombo, New Object() {EventArgs.Empty})
            ' The first entry's text pairs the manager's name with the settings kind, and Settings
            ' returns the manager's own object.
            Assert.Equal("TabbedMdiManager TabSettings", tabCombo.Items(0).ToString())
            Assert.Same(manager.TabSettings, tabCombo.Settings)
            Assert.Equal("TabbedMdiManager TabGroupSettings", groupCombo.Items(0).ToString())
            Assert.Same(manager.TabGroupSettings, groupCombo.Settings)
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' MainDialogBase takes its component name from this override, so the subclass supplies only
    ''' the name.
    ''' </summary>
    Private Class NamedDialog
        Inherits MainDialogBase

        Public Overrides ReadOnly Property ComponentName As String
            Get
                Return "UltraTabbedMdiManager"
            End Get
        End Property
    End Class

    <Fact>
    Public Sub MainDialogBase_NamesItsComponent_InTitleAndCaption()
        Dim dialog As New NamedDialog()
        Try
            dialog.Show()
            Assert.Equal("UltraTabbedMdiManager", dialog.lblComponent.Text)
            ' The title appends " Basic Features" to the component name, and the label shows the
            ' name alone.
            Assert.Equal("UltraTabbedMdiManager Basic Features", dialog.Text)
        Finally
            dialog.Close()
        End Try
    End Sub

    ''' <summary>Each panel's controls lie apart, and each label's box (cbo/ud/up and the label's name) sits right under it.</summary>
    Private Shared Sub AssertLaidOut(panel As Control)
        Dim shown = panel.Controls.Cast(Of Control)().ToList()
        For Each c In shown
            ' Each control is checked against every other direct child, and the message names the
            ' one that overlaps.
            Assert.False(shown.Any(Function(o) o IsNot c AndAlso o.Bounds.IntersectsWith(c.Bounds)), c.Name & " lies over another control")
            If c.Name.StartsWith("lbl") Then
                Dim box = shown.SingleOrDefault(Function(o) {"cbo", "ud", "up"}.Any(Function(p) o.Name = p & c.Name.Substring(3)))
                If box IsNot Nothing Then Assert.InRange(box.Top - c.Bottom, 0, 8)
            End If
        Next
    End Sub

    <Fact>
    Public Sub SettingsPages_PlaceEachControlUnderItsLabel_NoneOverAnother()
        Dim dialog As New TabbedMdiDialog()
        Try
            dialog.Show()
            ' Lets layout finish, so the bounds checked below are the laid-out ones.
            Application.DoEvents()
            Dim tabs = dialog.Controls.OfType(Of TabControl)().Single()
            ' Tab page 2 holds the tab settings control; both its direct children and those of its
            ' pnlControls panel are checked.
            Dim tabSettings = tabs.TabPages(2).Controls.OfType(Of TabSettingsControl)().Single()
            AssertLaidOut(tabSettings)
            AssertLaidOut(tabSettings.Controls("pnlControls"))
            Dim groupSettings = tabs.TabPages(1).Controls.OfType(Of TabGroupSettingsControl)().Single()
            ' The group settings control spreads its fields over UltraTabPageControl pages, and
            ' each page is checked on its own.
            For Each page As Control In groupSettings.tabControl1.Controls.OfType(Of Infragistics.Win.UltraWinTabControl.UltraTabPageControl)()
                AssertLaidOut(page)
            Next
        Finally
            dialog.Close()
        End Try
    End Sub

End Class
