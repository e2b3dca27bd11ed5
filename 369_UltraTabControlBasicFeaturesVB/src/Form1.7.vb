' A settings demo form that links UI controls to the properties of an UltraTabControl and logs
' that control's events. On Load, each control is filled from the tab control's current values,
' and combos are loaded with enum values before their selection is set. After that, change
' handlers write user choices back to the tab control. Every tab-control event handler writes a
' row through LogEvent. The cancelable "-ing" handlers first ask IsEventCancelled, which reads the
' checked list liEvents, so the log shows both whether an event could be cancelled and whether it
' was.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabs


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Methods"


    ''' <summary>
    ''' Builds "[index] - text" from the tab. For example, tab index 2 with text "Orders" gives "[2]
    ''' - Orders". A Nothing tab yields the NullTab resource string, so handlers whose event args
    ''' carry no tab still log a row.
    ''' </summary>
    Private Function GetFormattedItemDescription(ByVal tab As UltraTab) As String
        If tab IsNot Nothing Then
            Return "[" & tab.Index & "] - " & tab.Text
        Else
            Return My.Resources.NullTab
        End If
    End Function


    ''' <summary>
    ''' Every tab-based event handler formats its info column through this method, so a change here
    ''' alters the info text of every one of those log rows at once.
    ''' </summary>
    Private Function GetFormattedItemEventInfo(ByVal tab As UltraTab) As String
        Return Me.GetFormattedItemDescription(tab)
    End Function


    ''' <summary>
    ''' Scans liEvents in order for the first EventWrapper whose Id matches, and returns whether
    ''' that row's checkbox is checked. It returns False when no row matches, so ids missing from
    ''' the list are never cancelled. Every item must be an EventWrapper, because DirectCast throws
    ''' on any other type.
    ''' </summary>
    Private Function IsEventCancelled(ByVal eventId As UltraTabControlEventId) As Boolean
        Dim i As Integer
        For i = 0 To Me.liEvents.Items.Count - 1
            Dim eventToCancel As EventWrapper = DirectCast(Me.liEvents.Items(i), EventWrapper)
            If eventToCancel IsNot Nothing Then
                If eventToCancel.Id = eventId Then
                    ' The same index i is used for the item and its check state, which keeps the
                    ' wrapper and its checkbox paired.
                    Return liEvents.GetItemCheckState(i) = CheckState.Checked
                End If
            End If
        Next

        Return False
    End Function


    ''' <summary>
    ''' Items are appended without clearing, so a second call would list every appearance twice.
    ''' </summary>
    Private Sub LoadAppearances()
        ' Add the appearances to the combo.
        '
        Me.coAppearances.Items.Add(My.Resources.AppearanceDefault)
        Me.coAppearances.Items.Add(My.Resources.ActiveTabAppearance)
        Me.coAppearances.Items.Add(My.Resources.ClientAreaAppearance)
        Me.coAppearances.Items.Add(My.Resources.CloseButtonAppearance)
        Me.coAppearances.Items.Add(My.Resources.HotTrackAppearance)
        Me.coAppearances.Items.Add(My.Resources.HotTrackCloseButtonAppearance)
        Me.coAppearances.Items.Add(My.Resources.PressedCloseButtonAppearance)
        Me.coAppearances.Items.Add(My.Resources.ScrollButtonAppearance)
        Me.coAppearances.Items.Add(My.Resources.ScrollTrackAppearance)
        Me.coAppearances.Items.Add(My.Resources.SelectedTabAppearance)
        Me.coAppearances.Items.Add(My.Resources.TabHeaderAreaAppearance)
        Me.coAppearances.Items.Add(My.Resources.TabListButtonAppearance)
    End Sub 'LoadAppearances


    ''' <summary>
    ''' These five ids are the only ones IsEventCancelled can find. A new cancelable handler needs
    ''' its id added here, or its checkbox never exists and the event is never cancelled.
    ''' </summary>
    Private Sub LoadCancelableEventsList()
        ' Add the cancelable events to the list.
        '
        Me.liEvents.Items.Add(New EventWrapper(UltraTabControlEventId.ActiveTabChanging))
        Me.liEvents.Items.Add(New EventWrapper(UltraTabControlEventId.PerformingAction))
        Me.liEvents.Items.Add(New EventWrapper(UltraTabControlEventId.SelectedTabChanging))
        Me.liEvents.Items.Add(New EventWrapper(UltraTabControlEventId.TabMoving))
        Me.liEvents.Items.Add(New EventWrapper(UltraTabControlEventId.TabScrolling))
    End Sub 'LoadCancelableEventsList


    ''' <summary>
    ''' Adds the boxed enum values themselves, not their names. Later code can then assign a
    ''' property value to SelectedItem, which matches by equality, and cast SelectedItem back with
    ''' CType. Items are appended, never cleared.
    ''' </summary>
    Private Sub LoadEnumsIntoCombo(ByVal combo As ComboBox, ByVal type As Type)
        Dim values As Array = [Enum].GetValues(type)
        Dim value As Object
        For Each value In values
            combo.Items.Add(value)
        Next value
    End Sub 'LoadEnumsIntoCombo


    ''' <summary>
    ''' The ListBox counterpart of LoadEnumsIntoCombo. The list shows each value's enum name through
    ''' ToString.
    ''' </summary>
    Private Sub LoadEnumsIntoList(ByVal listBox As ListBox, ByVal type As Type)
        Dim values As Array = [Enum].GetValues(type)
        Dim value As Object
        For Each value In values
            listBox.Items.Add(value)
        Next value
    End Sub 'LoadEnumsIntoList


    ''' <summary>
    ''' Refills coTabs with the UltraTab objects themselves. That lets SelectedTabChanged select an
    ''' entry by assigning the control's SelectedTab.
    ''' </summary>
    Private Sub LoadTabs()
        ' Clear the combo.
        '
        Me.coTabs.Items.Clear()

        ' Loop through all the tabs adding them to the combo box.
        '
        Dim tab As UltraTab
        For Each tab In Me.ultraTabControl1.Tabs
            Me.coTabs.Items.Add(tab)
        Next tab

        ' Select the selected tab.
        '
        If Me.coTabs.Items.Count > 0 Then
            ' Skipped when the tab control has no tabs, so an empty combo is never given a
            ' selection.
            Me.coTabs.SelectedItem = Me.ultraTabControl1.SelectedTab
        End If
    End Sub 'LoadTabs


    ''' <summary>
    ''' Appends one ListView row with these columns: event name, info, cancelable, cancelled. For
    ''' example, a cancelled ActiveTabChanging on tab 1 "Home" logs "ActiveTabChanging | [1] - Home
    ''' | True | True". EnsureVisible then scrolls the list to the newest row.
    ''' </summary>
    Private Sub LogEvent(ByVal eventId As UltraTabControlEventId, ByVal info As String, ByVal cancelable As Boolean, ByVal cancelled As Boolean)
        Dim item As ListViewItem = New ListViewItem([Enum].GetName(GetType(UltraTabControlEventId), CType(eventId, UltraTabControlEventId)))
        item.SubItems.Add(info)
        item.SubItems.Add(cancelable.ToString())
        item.SubItems.Add(cancelled.ToString())
        Me.lvEventLog.Items.Add(item)
        Me.lvEventLog.EnsureVisible(item.Index)
    End Sub 'LogEvent


#Region "Refresh Routines"


    ''' <summary>
    ''' When the Default box is checked, the control gets DefaultableInteger.Default and the
    ''' trackbar and label are disabled. Otherwise the trackbar's current value is wrapped as an
    ''' explicit spacing.
    ''' </summary>
    Private Sub RefreshInterRowSpacing()
        If Me.chInterRowSpacingDefault.Checked Then
            Me.lblInterRowSpacing.Text = ""
            Me.tbInterRowSpacing.Enabled = False
            Me.lblInterRowSpacing.Enabled = False
            Me.ultraTabControl1.InterRowSpacing = Infragistics.Win.DefaultableInteger.Default
        Else
            Me.tbInterRowSpacing.Enabled = True
            Me.lblInterRowSpacing.Enabled = True
            Me.ultraTabControl1.InterRowSpacing = New Infragistics.Win.DefaultableInteger(tbInterRowSpacing.Value)
        End If
        Me.lblInterRowSpacing.Text = tbInterRowSpacing.Value.ToString()
    End Sub


    ''' <summary>
    ''' Works like RefreshInterRowSpacing, but drives InterTabSpacing from its own checkbox and
    ''' trackbar.
    ''' </summary>
    Private Sub RefreshInterTabSpacing()
        If Me.chInterTabSpacingDefault.Checked Then
            Me.lblInterTabSpacing.Text = ""
            Me.tbInterTabSpacing.Enabled = False
            Me.lblInterTabSpacing.Enabled = False
            Me.ultraTabControl1.InterTabSpacing = Infragistics.Win.DefaultableInteger.Default
        Else
            Me.tbInterTabSpacing.Enabled = True
            Me.lblInterTabSpacing.Enabled = True
            Me.ultraTabControl1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(tbInterTabSpacing.Value)
        End If
        Me.lblInterTabSpacing.Text = tbInterTabSpacing.Value.ToString()
    End Sub


    ''' <summary>
    ''' Reads the trackbars, not the control, so it must run after RefreshMarginTrackBarValues for
    ''' the labels to match TabPageMargins.
    ''' </summary>
    Private Sub RefreshMarginLabelValues()
        Me.lblLeftMargin.Text = tbLeftMargin.Value.ToString()
        Me.lblTopMargin.Text = tbTopMargin.Value.ToString()
        Me.lblRightMargin.Text = tbRightMargin.Value.ToString()
        Me.lblBottomMargin.Text = tbBottomMargin.Value.ToString()
    End Sub


    ''' <summary>
    ''' A TrackBar throws ArgumentOutOfRangeException when given a value outside its
    ''' Minimum..Maximum range, so each margin must fit its trackbar's range.
    ''' </summary>
    Private Sub RefreshMarginTrackBarValues()
        Dim margins As Infragistics.Win.Margins = Me.ultraTabControl1.TabPageMargins
        Me.tbLeftMargin.Value = margins.Left
        Me.tbTopMargin.Value = margins.Top
        Me.tbRightMargin.Value = margins.Right
        Me.tbBottomMargin.Value = margins.Bottom
    End Sub


    ''' <summary>
    ''' Mostly copies scroll settings from the control into the UI. It writes back to the control
    ''' only when it normalizes ScrollTrackExtent to 0 further down.
    ''' </summary>
    Private Sub RefreshScrollBarValues()
        ' This method refreshes various controls with values
        ' from the UltraTabControl.
        '
        Me.coScrollArrowStyle.SelectedItem = Me.ultraTabControl1.ScrollArrowStyle
        Me.coScrollButtons.SelectedItem = Me.ultraTabControl1.ScrollButtons
        Me.coScrollButtonStyle.SelectedItem = Me.ultraTabControl1.ScrollButtonStyle

        ' With OS themes off, the themed checkbox is forced unchecked and disabled, whatever the
        ' appearance says.
        If Me.ultraTabControl1.UseOsThemesResolved Then

            Dim themedElementAlpha As Infragistics.Win.Alpha = Me.ultraTabControl1.ScrollButtonAppearance.ThemedElementAlpha

            ' A Default alpha gives no explicit choice, so the checkbox is derived from the style:
            ' checked only for FlatThin or FlatThick.
            If themedElementAlpha = Infragistics.Win.Alpha.Default Then
                Me.chScrollButtonsThemed.Checked = (Me.ultraTabControl1.Style = UltraTabControlStyle.FlatThin Or Me.ultraTabControl1.Style = UltraTabControlStyle.FlatThick)
            Else
                ' An explicit alpha counts as themed for any value other than Transparent.
                Me.chScrollButtonsThemed.Checked = (themedElementAlpha <> Infragistics.Win.Alpha.Transparent)
                Me.chScrollButtonsThemed.Enabled = True
            End If
        Else
            Me.chScrollButtonsThemed.Checked = False
            Me.chScrollButtonsThemed.Enabled = False
        End If

        ' The button-type group is enabled for any ScrollButtons value other than the enum's zero
        ' value.
        Me.grpScrollButtonTypes.Enabled = (Me.ultraTabControl1.ScrollButtons <> 0)

        ' Button types.
        '
        If (Me.ultraTabControl1.ScrollButtonTypes And TabScrollButtonTypes.Default) = TabScrollButtonTypes.Default Then
            Me.optScrollButtonsDefault.Checked = True
        Else
            Me.optScrollButtonsSpecific.Checked = True
        End If

        ' Set whether the specific buttons controls are enabled or not.
        '
        Me.grpScrollButtonsSpecific.Enabled = Not Me.optScrollButtonsDefault.Checked

        ' Specific buttons.
        '
        Me.chFirstLast.Checked = (Me.ultraTabControl1.ScrollButtonTypes And TabScrollButtonTypes.FirstLast) = TabScrollButtonTypes.FirstLast
        ' Each checkbox tests its own flag. For example, flags FirstLast Or Thumb check
        ' chFirstLast and chThumb and leave chNextPrevious and chNextPagePreviousPage unchecked.
        Me.chNextPrevious.Checked = (Me.ultraTabControl1.ScrollButtonTypes And TabScrollButtonTypes.NextPrevious) = TabScrollButtonTypes.NextPrevious
        Me.chNextPagePreviousPage.Checked = (Me.ultraTabControl1.ScrollButtonTypes And TabScrollButtonTypes.NextPagePreviousPage) = TabScrollButtonTypes.NextPagePreviousPage
        Me.chThumb.Checked = (Me.ultraTabControl1.ScrollButtonTypes And TabScrollButtonTypes.Thumb) = TabScrollButtonTypes.Thumb

        ' Set whether the scroll track extent controls are enabled or not.
        '
        Me.grpScrollTrackExtent.Enabled = Me.grpScrollButtonsSpecific.Enabled And Me.chThumb.Checked

        ' Scroll track extent.
        '
        Me.chScrollTrackExtentDefault.Checked = Me.ultraTabControl1.ScrollTrackExtent < 1
        Me.grpScrollTrackExtent.Enabled = Me.grpScrollButtonsSpecific.Enabled And Me.chThumb.Checked

        ' set up the label value and control value for scroll track extent
        '
        If Me.chScrollTrackExtentDefault.Checked Then
            ' Any extent below 1 counts as default. This branch also writes 0 back to the control,
            ' so an extent of -1 becomes 0 after a refresh.
            Me.lblScrollTrackExtent.Text = ""
            Me.ultraTabControl1.ScrollTrackExtent = 0
        Else
            Me.lblScrollTrackExtent.Text = Me.ultraTabControl1.ScrollTrackExtent.ToString()
            ' Assigning the trackbar throws if the extent exceeds the trackbar's range.
            Me.tbScrollTrackExtent.Value = Me.ultraTabControl1.ScrollTrackExtent
        End If
    End Sub


    ''' <summary>
    ''' Pass True only once, at Load, because LoadEnumsIntoCombo appends and repeated calls would
    ''' duplicate the combo entries. Pass False to only resync the checkbox and selections with the
    ''' control.
    ''' </summary>
    Private Sub RefreshCloseButtonValues(ByVal initialize As Boolean)
        If initialize Then
            LoadEnumsIntoCombo(Me.cboCloseButtonLocation, GetType(TabCloseButtonLocation))
            LoadEnumsIntoCombo(Me.cboTabCloseButtonAlignment, GetType(TabCloseButtonAlignment))
            LoadEnumsIntoCombo(Me.cboTabCloseButtonVisibility, GetType(TabCloseButtonVisibility))
        End If


        ' Allow Tab Closing
        Me.chkAllowTabClosing.Checked = Me.ultraTabControl1.AllowTabClosing

        ' Set Close Button Location
        Me.cboCloseButtonLocation.SelectedItem = Me.ultraTabControl1.CloseButtonLocation

        ' Set TabCloseButtonAlignment
        Me.cboTabCloseButtonAlignment.SelectedItem = Me.ultraTabControl1.TabCloseButtonAlignment

        ' Set TabCloseButtonVisibility
        Me.cboTabCloseButtonVisibility.SelectedItem = Me.ultraTabControl1.TabCloseButtonVisibility
    End Sub

#End Region

#End Region '#Methods


#Region "Event Handlers"


#Region "UltraTabControl"


#Region "ActiveTabChanged"


    ''' <summary>
    ''' "Changed" events cannot be cancelled, so they always log False for both cancelable and
    ''' cancelled.
    ''' </summary>
    Private Sub ultraTabControl1_ActiveTabChanged(ByVal sender As Object, ByVal e As ActiveTabChangedEventArgs) Handles ultraTabControl1.ActiveTabChanged

        Me.LogEvent(UltraTabControlEventId.ActiveTabChanged, Me.GetFormattedItemEventInfo(e.Tab), False, False)

    End Sub


#End Region 'ActiveTabChanged


#Region "ActiveTabChanging"


    ''' <summary>
    ''' e.Cancel is set before logging, so the row records the decision the control actually
    ''' receives.
    ''' </summary>
    Private Sub ultraTabControl1_ActiveTabChanging(ByVal sender As Object, ByVal e As ActiveTabChangingEventArgs) Handles ultraTabControl1.ActiveTabChanging

        ' Check if we are to cancel this event.
        '
        e.Cancel = Me.IsEventCancelled(UltraTabControlEventId.ActiveTabChanging)

        Me.LogEvent(UltraTabControlEventId.ActiveTabChanging, Me.GetFormattedItemEventInfo(e.Tab), True, e.Cancel)

    End Sub


#End Region 'ActiveTabChanging


#Region "PerformedAction"


    Private Sub ultraTabControl1_PerformedAction(ByVal sender As Object, ByVal e As PerformedActionEventArgs) Handles ultraTabControl1.PerformedAction

        ' The action is logged by its enum name.
        Me.LogEvent(UltraTabControlEventId.PerformedAction, e.Action.ToString(), False, False)

    End Sub


#End Region 'PerformedAction


#Region "PerformingAction"


    Private Sub ultraTabControl1_PerformingAction(ByVal sender As Object, ByVal e As PerformingActionEventArgs) Handles ultraTabControl1.PerformingAction

        ' Check if we are to cancel this event.
        '
        e.Cancel = Me.IsEventCancelled(UltraTabControlEventId.PerformingAction)

        Me.LogEvent(UltraTabControlEventId.PerformingAction, e.Action.ToString(), True, e.Cancel)

    End Sub


#End Region 'PerformingAction


#Region "SelectedTabChanged"

    ''' <summary>
    ''' Ignores events with no tab. coTabs is synced only while the wizard's selected tab has the
    ''' key "Tab". The label uses the control's SelectedTab index appended to a resource prefix, so
    ''' index 3 gives the prefix followed by "3".
    ''' </summary>
    Private Sub ultraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs) Handles ultraTabControl1.SelectedTabChanged
        If e.Tab IsNot Nothing Then
            If Me.wizard.SelectedTab IsNot Nothing AndAlso Me.wizard.SelectedTab.Key = "Tab" Then
                Me.coTabs.SelectedItem = Me.ultraTabControl1.SelectedTab
            End If

            Me.lblSelectedTab.Text = My.Resources.SelectedTabIndex + Me.ultraTabControl1.SelectedTab.Index.ToString()
            Me.LogEvent(UltraTabControlEventId.SelectedTabChanged, Me.GetFormattedItemEventInfo(e.Tab), False, False)
        End If
    End Sub

#End Region 'SelectedTabChanged


#Region "SelectedTabChanging"


    Private Sub ultraTabControl1_SelectedTabChanging(ByVal sender As Object, ByVal e As SelectedTabChangingEventArgs) Handles ultraTabControl1.SelectedTabChanging

        ' Check if we are to cancel this event.
        '
        e.Cancel = Me.IsEventCancelled(UltraTabControlEventId.SelectedTabChanging)

        Me.LogEvent(UltraTabControlEventId.SelectedTabChanging, Me.GetFormattedItemEventInfo(e.Tab), True, e.Cancel)

    End Sub


#End Region 'SelectedTabChanging


#Region "TabMoved"


    Private Sub ultraTabControl1_TabMoved(ByVal sender As Object, ByVal e As TabMovedEventArgs) Handles ultraTabControl1.TabMoved

        Me.LogEvent(UltraTabControlEventId.TabMoved, Me.GetFormattedItemEventInfo(e.Tab), False, False)

    End Sub


#End Region 'TabMoved


#Region "TabMoving"


    Private Sub ultraTabControl1_TabMoving(ByVal sender As Object, ByVal e As TabMovingEventArgs) Handles ultraTabControl1.TabMoving

        ' Check if we are to cancel this event.
        '
        e.Cancel = Me.IsEventCancelled(UltraTabControlEventId.TabMoving)

        Me.LogEvent(UltraTabControlEventId.TabMoving, Me.GetFormattedItemEventInfo(e.Tab), True, e.Cancel)

    End Sub


#End Region 'TabMoving


#Region "TabPageResized"


    Private Sub ultraTabControl1_TabPageResized(ByVal sender As Object, ByVal e As TabPageResizedEventArgs) Handles ultraTabControl1.TabPageResized

        ' A resize with no TabPage logs an empty info string instead of calling the formatter.
        Me.LogEvent(UltraTabControlEventId.TabPageResized, If(e.TabPage IsNot Nothing, Me.GetFormattedItemEventInfo(e.TabPage.Tab), ""), False, False)

    End Sub


#End Region 'TabPageResized


#Region "TabScrolled"


    Private Sub ultraTabControl1_TabScrolled(ByVal sender As Object, ByVal e As TabScrolledEventArgs) Handles ultraTabControl1.TabScrolled

        ' Logs the scroll type's enum name as the info column.
        Me.LogEvent(UltraTabControlEventId.TabScrolled, e.ScrollType.ToString(), False, False)

    End Sub


#End Region 'TabScrolled


#Region "TabScrolling"


    Private Sub ultraTabControl1_TabScrolling(ByVal sender As Object, ByVal e As TabScrollingEventArgs) Handles ultraTabControl1.TabScrolling

        ' Check if we are to cancel this event.
        '
        e.Cancel = Me.IsEventCancelled(UltraTabControlEventId.TabScrolling)

        Me.LogEvent(UltraTabControlEventId.TabScrolling, e.ScrollType.ToString(), True, e.Cancel)

    End Sub


#End Region 'TabScrolling


#End Region '#UltraTabControl Event Handlers


#Region "Form"


#Region "Load"


    ''' <summary>
    ''' Each combo is loaded before its SelectedItem is assigned, because the selection can only
    ''' match an item already in the list. Assigning a selection or a checkbox state can raise the
    ''' matching change handler, which writes the same value back to the tab control.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Reflect various properties in the controls.
        '
        Me.chSupportsThemes.Checked = Me.ultraTabControl1.UseOsThemesResolved
        Me.chAllowTabMoving.Checked = Me.ultraTabControl1.AllowTabMoving
        ' Only an explicit False leaves hot tracking unchecked. Default and True both count as on.
        Me.chHotTrack.Checked = Me.ultraTabControl1.UseHotTracking <> Infragistics.Win.DefaultableBoolean.[False]

        ' Populate UltraTabControl related settings boxes.
        '
        Me.udTabsPerRow.Value = CDec(Me.ultraTabControl1.TabsPerRow)
        ' NumericUpDown.Value throws ArgumentOutOfRangeException when outside Minimum..Maximum, so
        ' each property value must fit its box's range.
        Me.udMaxVisibleTabRows.Value = CDec(Me.ultraTabControl1.MaxVisibleTabRows)
        Me.udMinTabWidth.Value = CDec(Me.ultraTabControl1.MinTabWidth)
        Me.udMaxTabWidth.Value = CDec(Me.ultraTabControl1.MaxTabWidth)
        Me.udTabSizeWidth.Value = CDec(Me.ultraTabControl1.TabSize.Width)
        Me.udTabSizeHeight.Value = CDec(Me.ultraTabControl1.TabSize.Height)
        Me.udTabPaddingWidth.Value = CDec(Me.ultraTabControl1.TabPadding.Width)
        Me.udTabPaddingHeight.Value = CDec(Me.ultraTabControl1.TabPadding.Height)

        ' Populate the combo boxes.
        '
        LoadEnumsIntoCombo(Me.coViewStyle, GetType(ViewStyle))
        ' Selects by position, not from the control. The ViewStyle handler casts this index
        ' directly to ViewStyle, so index and value match only while the enum's values run 0, 1, 2
        ' and so on in order.
        Me.coViewStyle.SelectedIndex = 2
        LoadEnumsIntoCombo(Me.coStyle, GetType(UltraTabControlStyle))
        Me.coStyle.SelectedItem = Me.ultraTabControl1.Style
        LoadEnumsIntoCombo(Me.coTabLayoutStyle, GetType(TabLayoutStyle))
        Me.coTabLayoutStyle.SelectedItem = Me.ultraTabControl1.TabLayoutStyle
        LoadEnumsIntoCombo(Me.coTabOrientation, GetType(TabOrientation))
        Me.coTabOrientation.SelectedItem = Me.ultraTabControl1.TabOrientation
        LoadEnumsIntoCombo(Me.coTextOrientation, GetType(TextOrientation))
        Me.coTextOrientation.SelectedItem = Me.ultraTabControl1.TextOrientation
        LoadEnumsIntoCombo(Me.coNavigationStyle, GetType(NavigationStyle))
        Me.coNavigationStyle.SelectedItem = Me.ultraTabControl1.NavigationStyle
        LoadEnumsIntoCombo(Me.coMultiRowSelectionStyle, GetType(MultiRowSelectionStyle))
        Me.coMultiRowSelectionStyle.SelectedItem = Me.ultraTabControl1.MultiRowSelectionStyle
        LoadEnumsIntoCombo(Me.coScrollArrowStyle, GetType(ScrollArrowStyle))
        LoadEnumsIntoCombo(Me.coScrollButtons, GetType(TabScrollButtons))
        LoadEnumsIntoCombo(Me.coScrollButtonStyle, GetType(Infragistics.Win.UIElementButtonStyle))
        ' Loads the three close-button combos and selects the control's current values.
        RefreshCloseButtonValues(True)

        LoadEnumsIntoCombo(Me.coShowTabListButton, GetType(Infragistics.Win.DefaultableBoolean))
        Me.coShowTabListButton.SelectedItem = Me.ultraTabControl1.ShowTabListButton
        LoadEnumsIntoCombo(Me.coShowPartialTabs, GetType(Infragistics.Win.DefaultableBoolean))
        Me.coShowPartialTabs.SelectedItem = Me.ultraTabControl1.ShowPartialTabs
        ' Fills liEvents, which IsEventCancelled depends on for every cancelable handler.
        Me.LoadCancelableEventsList()
        Me.LoadTabs()
        Me.LoadAppearances()

        ' Trackbars are filled before labels, because RefreshMarginLabelValues reads the
        ' trackbars.
        Me.RefreshMarginTrackBarValues()
        Me.RefreshMarginLabelValues()

        ' Only the trackbar is initialized here. The control's ScrollTrackExtent is left
        ' unchanged.
        Me.tbScrollTrackExtent.Value = 32

    End Sub


#End Region '#Load


#Region "Combos"


#Region "ViewStyle"


    Private Sub coViewStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coViewStyle.SelectedIndexChanged
        If Me.coViewStyle.SelectedIndex > -1 Then
            ' Casts SelectedIndex rather than SelectedItem, unlike the other combos, so combo
            ' order must match the enum's numeric values.
            Me.ultraTabControl1.ViewStyle = CType(Me.coViewStyle.SelectedIndex, ViewStyle)
        End If
    End Sub


#End Region 'ViewStyle


#Region "Style"


    Private Sub coStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coStyle.SelectedIndexChanged
        If Me.coStyle.SelectedIndex > -1 Then
            ' Both scroll appearances are reset to Default alpha after a style change, so a later
            ' RefreshScrollBarValues derives the themed checkbox from the new style.
            Me.ultraTabControl1.Style = CType(Me.coStyle.SelectedItem, UltraTabControlStyle)
            Me.ultraTabControl1.ScrollButtonAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Default
            Me.ultraTabControl1.ScrollTrackAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Default
        End If
    End Sub


#End Region 'Style


#Region "TabLayoutStyle"


    ''' <summary>
    ''' Enablement is recomputed from the control's layout even when no item is selected. For
    ''' example, MultiRowFixed disables TabsPerRow, enables TabSizeWidth and sets the multi-row
    ''' group from IsMultiRow.
    ''' </summary>
    Private Sub coTabLayoutStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coTabLayoutStyle.SelectedIndexChanged
        If Me.coTabLayoutStyle.SelectedIndex > -1 Then
            Me.ultraTabControl1.TabLayoutStyle = CType(Me.coTabLayoutStyle.SelectedItem, TabLayoutStyle)
        End If

        ' Enable/Disable the Multi-Row Settings based on if the layout is multi-row.
        '
        Me.grpMultiRowSettings.Enabled = Me.ultraTabControl1.IsMultiRow

        ' Enable/Disable the TabsPerRow based on the type of TabLayoutStyle.
        '
        Select Case Me.ultraTabControl1.TabLayoutStyle
            Case TabLayoutStyle.SingleRowTabsPerRow, TabLayoutStyle.MultiRowTabsPerRow
                Me.grpTabsPerRow.Enabled = True
                Exit Select

            Case Else
                Me.grpTabsPerRow.Enabled = False
                Exit Select
        End Select

        ' Enable/Disable TabSizeWidth based on the TabLayoutStyle.
        '
        Select Case Me.ultraTabControl1.TabLayoutStyle
            Case TabLayoutStyle.SingleRowFixed, TabLayoutStyle.MultiRowFixed
                Me.lblTabSizeWidth.Enabled = True
                Me.udTabSizeWidth.Enabled = True
                Exit Select

            Case Else
                Me.lblTabSizeWidth.Enabled = False
                Me.udTabSizeWidth.Enabled = False
                Exit Select
        End Select
    End Sub


#End Region 'TabLayoutStyle


#Region "TabOrientation"


    Private Sub coTabOrientation_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coTabOrientation.SelectedIndexChanged
        If Me.coTabOrientation.SelectedIndex > -1 Then
            Me.ultraTabControl1.TabOrientation = CType(Me.coTabOrientation.SelectedItem, TabOrientation)
        End If
    End Sub


#End Region 'TabOrientation


#Region "TextOrientation"


    Private Sub coTextOrientation_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coTextOrientation.SelectedIndexChanged
        If Me.coTextOrientation.SelectedIndex > -1 Then
            Me.ultraTabControl1.TextOrientation = CType(Me.coTextOrientation.SelectedItem, TextOrientation)
        End If
    End Sub


#End Region 'TextOrientation


#End Region '#Combos


#Region "UpDown"


#Region "TabsPerRow"


    Private Sub udTabsPerRow_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udTabsPerRow.ValueChanged
        ' CInt rounds half to even, so a Decimal of 2.5 becomes 2 and 3.5 becomes 4.
        Me.ultraTabControl1.TabsPerRow = CInt(Me.udTabsPerRow.Value)
    End Sub


#End Region 'TabsPerRow


#End Region '#UpDown


#Region "MultiRowSelectionStyle"

    Private Sub coMultiRowSelectionStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coMultiRowSelectionStyle.SelectedIndexChanged
        If Me.coMultiRowSelectionStyle.SelectedIndex > -1 Then
            Me.ultraTabControl1.MultiRowSelectionStyle = CType(Me.coMultiRowSelectionStyle.SelectedItem, MultiRowSelectionStyle)
        End If
    End Sub


#End Region '#MultiRowSelectionStyle 


#Region "CheckBoxes"


#Region "SupportsThemes"


    ''' <summary>
    ''' Always sets an explicit True or False, never Default. If Load changes the checkbox, this
    ''' handler pins UseOsThemes to that explicit value.
    ''' </summary>
    Private Sub chSupportsThemes_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chSupportsThemes.CheckedChanged
        If Me.chSupportsThemes.Checked Then
            Me.ultraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        Else
            Me.ultraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        End If
    End Sub


#End Region 'SupportsThemes


#Region "AllowTabMoving"


    Private Sub chAllowTabMoving_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chAllowTabMoving.CheckedChanged
        Me.ultraTabControl1.AllowTabMoving = Me.chAllowTabMoving.Checked
    End Sub


#End Region 'AllowTabMoving


#Region "HotTrack"


    ''' <summary>
    ''' Like SupportsThemes, it maps only to explicit True or False. The Default state read at Load
    ''' is replaced as soon as this handler runs.
    ''' </summary>
    Private Sub chHotTrack_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chHotTrack.CheckedChanged
        If Me.chHotTrack.Checked Then
            Me.ultraTabControl1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Else
            Me.ultraTabControl1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        End If
    End Sub


#End Region 'HotTrack


#End Region ' #CheckBoxes


#Region "Radio Buttons - Wizard Tabs Mover"

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so this runs whenever the radio's
    ''' state flips. It selects the wizard tab keyed "Styles".
    ''' </summary>
    Private Sub optStyle_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optStyle.CheckedChanged
        Me.wizard.SelectedTab = Me.wizard.Tabs("Styles")
    End Sub


    Private Sub optEvents_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optEvents.CheckedChanged
        ' The event log is emptied each time the Events radio changes state, so each visit to the
        ' Events page starts with a fresh log.
        Me.lvEventLog.Items.Clear()
        Me.wizard.SelectedTab = Me.wizard.Tabs("Events")
    End Sub

#End Region


#End Region '#Form


#End Region '#Event Handlers


End Class
