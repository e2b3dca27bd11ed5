' A user control edits an MdiTabGroupSettings object through combos, up-downs, checkboxes, a
' checked list of scroll button flags and a property grid for its appearances. Assigning
' TabGroupSettings unhooks the old object's SubObjectPropChanged event, loads every control from
' the new object, then hooks the new one, so changes made elsewhere reload the controls. Loading
' runs with isInitializing set, and every change handler checks that flag so values pushed into
' the controls are not written back to the settings. User edits go through a few shared handlers
' that find the edited control by reference and set the matching property. With no settings object
' the controls are cleared and the whole control is disabled.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabs

Partial Public Class TabGroupSettingsControl
	Inherits System.Windows.Forms.UserControl
	Public Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()


		' Add any initialization after the InitializeComponent() call.

	End Sub
	Private _tabGroupSettings As MdiTabGroupSettings = Nothing
	Public Property TabGroupSettings() As MdiTabGroupSettings
		Get
			Return Me._tabGroupSettings
		End Get
		Set(ByVal value As MdiTabGroupSettings)
			' Assigning the same object again does nothing, which also keeps the handler from
			' being attached twice.
			If Not Me._tabGroupSettings Is value Then
				' Unhooking must come before the field changes, because UnhookSettings reaches the
				' old object through the property.
				Me.UnhookSettings()
				Me._tabGroupSettings = value
				Me.Initialize()
				' Hooking after Initialize means the load itself cannot raise a change
				' notification into this control.
				Me.HookSettings()
			End If
		End Set
	End Property

	Private Sub UnhookSettings()
		If Not Me.TabGroupSettings Is Nothing Then
			' A new delegate can remove the earlier one because delegates compare equal when their
			' target and method match.
			RemoveHandler Me.TabGroupSettings.SubObjectPropChanged, New Infragistics.Shared.SubObjectPropChangeEventHandler(AddressOf Me.OnSettingsPropertyChanged)
		End If
	End Sub

	Private Sub HookSettings()
		If Not Me.TabGroupSettings Is Nothing Then
			AddHandler Me.TabGroupSettings.SubObjectPropChanged, New Infragistics.Shared.SubObjectPropChangeEventHandler(AddressOf Me.OnSettingsPropertyChanged)
		End If
	End Sub
	Private Sub OnSettingsPropertyChanged(ByVal e As PropChangeInfo)
		' A reload happens only when the change was triggered on the settings object itself;
		' notifications whose trigger source is some other object are ignored. The flag check
		' stops a reload from starting while one is already running.
		If Not Me.isInitializing AndAlso e.FindTrigger(Nothing).Source Is Me.TabGroupSettings Then
			Me.Initialize()
		End If
	End Sub

	''' <summary>
	''' Set only while controls are being filled from the settings, so the change handlers can tell
	''' programmatic updates from user edits.
	''' </summary>
	Private isInitializing As Boolean = False
	Private Sub Initialize()
		Me.isInitializing = True
		' The Finally resets the flag even if loading throws; otherwise every later user edit
		' would be silently ignored.
		Try
			Me.InitializeSettings()
		Finally
			Me.isInitializing = False
		End Try
	End Sub
	Private Sub InitializeSettings()
		If Me.TabGroupSettings Is Nothing Then
			Utilities.ClearCombo(Me.cboTabStyle)
			' Assigning -1 only works while the up-down's Minimum allows it, since NumericUpDown
			' throws ArgumentOutOfRangeException for a value outside Minimum to Maximum.
			Me.udTabsPerRow.Value = -1
			Utilities.ClearCombo(Me.cboTabSizing)
			Utilities.ClearCombo(Me.cboTabOrientation)
			Utilities.ClearCombo(Me.cboTextOrientation)
			Utilities.ClearCombo(Me.cboShowPartialTabs)
            Utilities.ClearCombo(Me.cboCloseButtonLocation)
			Me.chkUseInterTabSpacing.Checked = False
			Me.udInterTabSpacing.Value = -1
			Me.udTabHeight.Value = -1
			Me.udMinTabWidth.Value = -1
			Me.udMaxTabWidth.Value = -1
			Me.udTabPaddingHeight.Value = -1
			Me.udTabPaddingWidth.Value = -1


			Utilities.ClearCombo(Me.cboAppearances)
			Me.propGridAppearances.SelectedObject = Nothing

			Utilities.ClearCombo(Me.cboScrollArrowStyle)
			Utilities.ClearCombo(Me.cboScrollButtons)
			Me.udScrollTrackExtent.Value = -1
			Me.chkScrollButtonTypes.Checked = False
			Me.chkLstScrollButtonTypes.ClearSelected()

			' Tri-state checkboxes show Indeterminate when there is nothing to reflect.
			Me.chkAllowDrop.CheckState = System.Windows.Forms.CheckState.Indeterminate
			Me.chkShowButtonSeparators.CheckState = System.Windows.Forms.CheckState.Indeterminate
			Me.chkAutoSelect.CheckState = System.Windows.Forms.CheckState.Indeterminate
			Utilities.ClearCombo(Me.cboButtonStyle)
			Utilities.ClearCombo(Me.cboTabButtonStyle)
			Utilities.ClearCombo(Me.cboShowTabListButton)
            Utilities.ClearCombo(Me.cboCloseButtonLocation)
		Else
			Dim tgs As MdiTabGroupSettings = Me.TabGroupSettings
			Utilities.InitializeCombo(tgs.TabStyle, Me.cboTabStyle)
			Me.udTabsPerRow.Value = tgs.TabsPerRow
			Utilities.InitializeCombo(tgs.TabSizing, Me.cboTabSizing)
			Utilities.InitializeCombo(tgs.TabOrientation, Me.cboTabOrientation)
			Utilities.InitializeCombo(tgs.TextOrientation, Me.cboTextOrientation)
			Utilities.InitializeCombo(tgs.ShowPartialTabs, Me.cboShowPartialTabs)
            Utilities.InitializeCombo(tgs.CloseButtonLocation, Me.cboCloseButtonLocation)
			' The checkbox shows whether spacing is explicitly set, while the up-down shows the
			' spacing value either way.
			Me.chkUseInterTabSpacing.Checked = Not tgs.InterTabSpacing.IsDefault
			Me.udInterTabSpacing.Value = tgs.InterTabSpacing.Value
			Me.udTabHeight.Value = tgs.TabHeight
			Me.udMinTabWidth.Value = tgs.MinTabWidth
			Me.udMaxTabWidth.Value = tgs.MaxTabWidth
			Me.udTabPaddingHeight.Value = tgs.TabPadding.Height
			Me.udTabPaddingWidth.Value = tgs.TabPadding.Width

			' PopulateAppearanceCombo selects index 0, and its SelectedIndexChanged handler does
			' not check isInitializing, so the property grid is filled with the first appearance
			' during the load.
			Me.PopulateAppearanceCombo()

			Utilities.InitializeCombo(tgs.ScrollArrowStyle, Me.cboScrollArrowStyle)
			Utilities.InitializeCombo(tgs.ScrollButtons, Me.cboScrollButtons)
			Me.udScrollTrackExtent.Value = tgs.ScrollTrackExtent
			' DropDownMenu is treated as a mode of its own, and the checked list below still shows
			' the individual flag bits.
			Me.chkScrollButtonTypes.Checked = (tgs.ScrollButtonTypes = ScrollButtonTypes.DropDownMenu)
			Me.InitializeScrollButtonTypeList(tgs.ScrollButtonTypes)

			Me.chkAllowDrop.CheckState = Utilities.GetCheckState(tgs.AllowDrop)
			Me.chkShowButtonSeparators.CheckState = Utilities.GetCheckState(tgs.ShowButtonSeparators)
			Me.chkAutoSelect.CheckState = Utilities.GetCheckState(tgs.AutoSelect)
            Utilities.InitializeCombo(tgs.CloseButtonLocation, Me.cboCloseButtonLocation)
            Utilities.InitializeCombo(tgs.ButtonStyle, Me.cboButtonStyle)
			Utilities.InitializeCombo(tgs.TabButtonStyle, Me.cboTabButtonStyle)
			Utilities.InitializeCombo(tgs.ShowTabListButton, Me.cboShowTabListButton)
		End If

		' Disabling when there is no settings object keeps the user from editing controls that
		' have no target.
		Me.Enabled = (Not Me.TabGroupSettings Is Nothing)
	End Sub
	''' <summary>
	''' The list is rebuilt with one item per flag, each checked when its bit is set in the given
	''' value. For example, Previous Or Next checks the first two items and leaves First and Last
	''' unchecked.
	''' </summary>
	Private Sub InitializeScrollButtonTypeList(ByVal type As ScrollButtonTypes)
		Me.chkLstScrollButtonTypes.Items.Clear()
		Me.chkLstScrollButtonTypes.Items.Add(ScrollButtonTypes.Previous, ((type And ScrollButtonTypes.Previous) <> 0))
		Me.chkLstScrollButtonTypes.Items.Add(ScrollButtonTypes.Next, ((type And ScrollButtonTypes.Next) <> 0))
		Me.chkLstScrollButtonTypes.Items.Add(ScrollButtonTypes.First, ((type And ScrollButtonTypes.First) <> 0))
		Me.chkLstScrollButtonTypes.Items.Add(ScrollButtonTypes.Last, ((type And ScrollButtonTypes.Last) <> 0))
	End Sub
	''' <summary>
	''' The checked items are combined with Or, starting from zero, so no checked items gives a
	''' value of 0.
	''' </summary>
	Private Function GetScrollButtonTypes() As ScrollButtonTypes
		Dim retValue As ScrollButtonTypes = 0
		For Each item As Object In Me.chkLstScrollButtonTypes.CheckedItems
			' Each item is a boxed ScrollButtonTypes value, so CInt unboxes it before it is cast
			' back to the flag type.
			retValue = CType(CInt(item), ScrollButtonTypes) Or retValue
		Next
		Return retValue
	End Function
	''' <summary>
	''' Each wrapper pairs an appearance object with a display name from the resources, and the
	''' order added fixes which appearance sits at each index. Nothing is done when there is no
	''' settings object; the cleared state is set in InitializeSettings.
	''' </summary>
	Private Sub PopulateAppearanceCombo()
		If Not Me.TabGroupSettings Is Nothing Then
			Me.cboAppearances.Items.Clear()
			Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabGroupSettings.CloseButtonAppearance, My.Resources.CloseButtonAppearance))
			Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabGroupSettings.HotTrackCloseButtonAppearance, My.Resources.HotTrackCloseButtonAppearance))
			Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabGroupSettings.PressedCloseButtonAppearance, My.Resources.PressedCloseButtonAppearance))
			Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabGroupSettings.ScrollButtonAppearance, My.Resources.ScrollButtonAppearance))
			Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabGroupSettings.ScrollTrackAppearance, My.Resources.ScrollTrackAppearance))
			Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabGroupSettings.TabAreaAppearance, My.Resources.TabAreaAppearance))
			Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabGroupSettings.TabListButtonAppearance, My.Resources.TabListButtonAppearance))
			Me.cboAppearances.SelectedIndex = 0
		End If
	End Sub
	''' <summary>
	''' The grid edits the selected appearance object directly, so changes there reach the settings
	''' without going through the handlers below.
	''' </summary>
	Private Sub cboAppearances_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboAppearances.SelectedIndexChanged
		Dim appearance As AppearanceWrapper = CType(Me.cboAppearances.SelectedItem, AppearanceWrapper)
		If appearance Is Nothing Then
			Me.propGridAppearances.SelectedObject = Nothing
		Else
			Me.propGridAppearances.SelectedObject = appearance.Appearance
		End If
	End Sub


	''' <summary>
	''' One handler serves every enum combo. It relies on each combo's selected item converting to
	''' Integer so it can be cast to the property's enum type.
	''' </summary>
	Private Sub ComboSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboShowTabListButton.SelectedIndexChanged, cboShowPartialTabs.SelectedIndexChanged, cboScrollButtons.SelectedIndexChanged, cboScrollArrowStyle.SelectedIndexChanged, cboTabButtonStyle.SelectedIndexChanged, cboTabOrientation.SelectedIndexChanged, cboTabSizing.SelectedIndexChanged, cboTabStyle.SelectedIndexChanged, cboTextOrientation.SelectedIndexChanged, cboButtonStyle.SelectedIndexChanged, cboCloseButtonLocation.SelectedIndexChanged

		' Skipped during loading so values read from the settings are not assigned straight back
		' to it.
		If Me.isInitializing Then Return
		Dim ctl As ComboBox = CType(sender, ComboBox)
		If Not ctl Is Nothing Then
			Dim tgs As MdiTabGroupSettings = Me.TabGroupSettings
			If Not tgs Is Nothing Then
				If Object.ReferenceEquals(ctl, Me.cboButtonStyle) Then
					tgs.ButtonStyle = CType(CInt(ctl.SelectedItem), UIElementButtonStyle)
				ElseIf Object.ReferenceEquals(ctl, Me.cboScrollArrowStyle) Then
					tgs.ScrollArrowStyle = CType(CInt(ctl.SelectedItem), ScrollArrowStyle)
				ElseIf Object.ReferenceEquals(ctl, Me.cboScrollButtons) Then
					tgs.ScrollButtons = CType(CInt(ctl.SelectedItem), DefaultableTabScrollButtons)
				ElseIf Object.ReferenceEquals(ctl, Me.cboTabButtonStyle) Then
					tgs.TabButtonStyle = CType(CInt(ctl.SelectedItem), UIElementButtonStyle)
				ElseIf Object.ReferenceEquals(ctl, Me.cboTabOrientation) Then
					tgs.TabOrientation = CType(CInt(ctl.SelectedItem), TabOrientation)
				ElseIf Object.ReferenceEquals(ctl, Me.cboTabSizing) Then
					tgs.TabSizing = CType(CInt(ctl.SelectedItem), TabSizing)
				ElseIf Object.ReferenceEquals(ctl, Me.cboTabStyle) Then
					tgs.TabStyle = CType(CInt(ctl.SelectedItem), TabStyle)
				ElseIf Object.ReferenceEquals(ctl, Me.cboTextOrientation) Then
					tgs.TextOrientation = CType(CInt(ctl.SelectedItem), TextOrientation)
				ElseIf Object.ReferenceEquals(ctl, Me.cboShowPartialTabs) Then
					tgs.ShowPartialTabs = CType(CInt(ctl.SelectedItem), Infragistics.Win.DefaultableBoolean)
                ElseIf Object.ReferenceEquals(ctl, Me.cboShowTabListButton) Then
                    tgs.ShowTabListButton = CType(CInt(ctl.SelectedItem), Infragistics.Win.DefaultableBoolean)
                ElseIf Object.ReferenceEquals(ctl, Me.cboCloseButtonLocation) Then
                    tgs.CloseButtonLocation = CType(CInt(ctl.SelectedItem), TabCloseButtonLocation)
				End If
			End If
		End If
	End Sub

	Private Sub UpDownValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udMaxTabWidth.ValueChanged, udTabsPerRow.ValueChanged, udScrollTrackExtent.ValueChanged, udInterTabSpacing.ValueChanged, udTabPaddingWidth.ValueChanged, udTabPaddingHeight.ValueChanged, udTabHeight.ValueChanged, udMinTabWidth.ValueChanged

		If Me.isInitializing Then Return

		Dim num As NumericUpDown = CType(sender, NumericUpDown)
		If Not num Is Nothing Then
			Dim tgs As MdiTabGroupSettings = Me.TabGroupSettings
			If Not tgs Is Nothing Then
				' Convert.ToInt32 turns the up-down's Decimal into an Integer, rounding to the
				' nearest even number at a half (2.5 gives 2).
				Dim TabGroupSettingsValue As Integer = Convert.ToInt32(num.Value)
				If Object.ReferenceEquals(num, Me.udInterTabSpacing) Then
                    ' Editing the spacing number always stores an explicit value; only unchecking
                    ' chkUseInterTabSpacing restores Default.
                    tgs.InterTabSpacing = DefaultableInteger.FromInteger(TabGroupSettingsValue)
                ElseIf Object.ReferenceEquals(num, Me.udMaxTabWidth) Then
                    tgs.MaxTabWidth = TabGroupSettingsValue
                ElseIf Object.ReferenceEquals(num, Me.udMinTabWidth) Then
                    tgs.MinTabWidth = TabGroupSettingsValue
                ElseIf Object.ReferenceEquals(num, Me.udScrollTrackExtent) Then
                    tgs.ScrollTrackExtent = TabGroupSettingsValue
                ElseIf Object.ReferenceEquals(num, Me.udTabHeight) Then
                    tgs.TabHeight = TabGroupSettingsValue
                ElseIf Object.ReferenceEquals(num, Me.udTabPaddingHeight) Or Object.ReferenceEquals(num, Me.udTabPaddingWidth) Then
                    tgs.TabPadding = New Size(Convert.ToInt32(Me.udTabPaddingWidth.Value), Convert.ToInt32(Me.udTabPaddingHeight.Value))
                ElseIf Object.ReferenceEquals(num, Me.udTabsPerRow) Then
                    tgs.TabsPerRow = TabGroupSettingsValue
                End If
            End If
		End If
	End Sub

	Private Sub CheckBoxCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkScrollButtonTypes.CheckedChanged, chkUseInterTabSpacing.CheckedChanged

		If Me.isInitializing Then Return

		Dim ckb As CheckBox = CType(sender, CheckBox)
		If Not ckb Is Nothing Then
			Dim tgs As MdiTabGroupSettings = Me.TabGroupSettings
			If Not tgs Is Nothing Then
				Dim value As Boolean = ckb.Checked
				If Object.ReferenceEquals(ckb, Me.chkUseInterTabSpacing) Then
					' Unchecked means the default spacing is used. The up-down is disabled while
					' unchecked.
					If Not value Then
						tgs.InterTabSpacing = DefaultableInteger.Default
					Else
						' Checking applies the number currently in the up-down as an explicit
						' spacing.
						tgs.InterTabSpacing = DefaultableInteger.FromInteger(CType(Me.udInterTabSpacing.Value, Integer))
					End If
					Me.udInterTabSpacing.Enabled = value
				ElseIf Object.ReferenceEquals(ckb, Me.chkScrollButtonTypes) Then
					' Checking switches to DropDownMenu and replaces the flag set; unchecking
					' rebuilds the flags from whatever is checked in the list.
					If value Then
						tgs.ScrollButtonTypes = ScrollButtonTypes.DropDownMenu
					Else
						tgs.ScrollButtonTypes = Me.GetScrollButtonTypes()
					End If
					' The flag list is disabled while drop-down mode is on, so flag edits cannot
					' override it.
					Me.chkLstScrollButtonTypes.Enabled = Not value
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Handles the three tri-state checkboxes, which map to DefaultableBoolean properties so the
	''' Indeterminate state can stand for the default.
	''' </summary>
	Private Sub CheckBoxCheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkShowButtonSeparators.CheckStateChanged, chkAutoSelect.CheckStateChanged, chkAllowDrop.CheckStateChanged

		If Me.isInitializing Then Return

		Dim ckb As CheckBox = CType(sender, CheckBox)
		If Not ckb Is Nothing Then
			Dim tgs As MdiTabGroupSettings = Me.TabGroupSettings

			' The check state is converted before the null check, but it is assigned only when a
			' settings object exists.
			Dim value As DefaultableBoolean = Utilities.GetDefaultableBoolean(ckb.CheckState)
			If Not tgs Is Nothing Then
				If Object.ReferenceEquals(ckb, Me.chkAllowDrop) Then
					tgs.AllowDrop = value
				ElseIf Object.ReferenceEquals(ckb, Me.chkAutoSelect) Then
					tgs.AutoSelect = value
				ElseIf Object.ReferenceEquals(ckb, Me.chkShowButtonSeparators) Then
					tgs.ShowButtonSeparators = value
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' ItemCheck fires before the list updates its checked items, so GetScrollButtonTypes still
	''' returns the old set, and the item being changed is then added or removed by hand. For
	''' example, with Previous checked and the user checking Last, the old set is Previous and the
	''' result is Previous Or Last.
	''' </summary>
	Private Sub chkLstScrollButtonTypes_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles chkLstScrollButtonTypes.ItemCheck
		If Not Me.isInitializing AndAlso Not Me.TabGroupSettings Is Nothing Then
			Dim newTypes As ScrollButtonTypes = Me.GetScrollButtonTypes()
			Dim item As ScrollButtonTypes = CType(Me.chkLstScrollButtonTypes.Items(e.Index), ScrollButtonTypes)
			If e.NewValue = CheckState.Checked Then
				newTypes = newTypes Or item
			Else
				' And Not clears only this item's bit and leaves the other flags as they are.
				newTypes = newTypes And Not item
			End If
			Me.TabGroupSettings.ScrollButtonTypes = newTypes
		End If
	End Sub
End Class
