Imports System

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	Private Sub optTabs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optTabs.CheckedChanged

		If Not Me.ultraTabControl1.SelectedTab Is Nothing Then
			Me.pgTab.SelectedObject = Me.ultraTabControl1.SelectedTab
			' Setting SelectedItem raises coTabs_SelectedIndexChanged, but that handler acts only
			' while the wizard shows the "Tab" page, and the wizard is switched only below. That
			' is why pgTab is set explicitly on the line above.
			Me.coTabs.SelectedItem = Me.ultraTabControl1.SelectedTab
		End If

		' Select the Tabs tab on the instructional wizard
		Me.wizard.SelectedTab = Me.wizard.Tabs("Tab")

	End Sub

	Private Sub optAppearance_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAppearance.CheckedChanged

		' Make sure we have a selected appearance
		If Me.coAppearances.SelectedIndex < 0 Then
			' Setting index 0 raises SelectedIndexChanged, which puts the control's Appearance
			' into pgAppearance.
			Me.coAppearances.SelectedIndex = 0
		End If

		' Get the values for the inter tab and inter row spacing
		Me.chInterTabSpacingDefault.Checked = Me.ultraTabControl1.InterTabSpacing.IsDefault
		If Not Me.ultraTabControl1.InterTabSpacing.IsDefault Then
			' TrackBar.Value throws ArgumentOutOfRangeException outside Minimum..Maximum, so the
			' control's spacing must fit the track bar's range. When the spacing is default, the
			' track bar keeps its previous position.
			Me.tbInterTabSpacing.Value = Me.ultraTabControl1.InterTabSpacing.Value
		End If
		' Setting Checked above already ran RefreshInterTabSpacing through CheckedChanged, but
		' before the track bar was given the control's value. This call runs it again once both
		' are in step. CheckedChanged fires only when the value actually changes.
		Me.RefreshInterTabSpacing()
		Me.chInterRowSpacingDefault.Checked = Me.ultraTabControl1.InterRowSpacing.IsDefault
		If Not Me.ultraTabControl1.InterRowSpacing.IsDefault Then
			Me.tbInterRowSpacing.Value = Me.ultraTabControl1.InterRowSpacing.Value
		End If
		' Called again for the same reason as RefreshInterTabSpacing: the CheckedChanged it
		' triggered ran before tbInterRowSpacing held the control's value.
		Me.RefreshInterRowSpacing()

		' Enable or disable the inter-row group depending on whether
		' the control is multi-row
		Me.grpInterRowSpacing.Enabled = Me.ultraTabControl1.IsMultiRow

		' Select the Appearances tab on the instructional wizard
		Me.wizard.SelectedTab = Me.wizard.Tabs("Appearance")

	End Sub

	Private Sub optScrollButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optScrollButtons.CheckedChanged

		' Get the values for this page
		Me.RefreshScrollBarValues()

		' Select the Scroll Buttons tab on the instructional wizard
		Me.wizard.SelectedTab = Me.wizard.Tabs("ScrollButtons")

	End Sub

	Private Sub cmdClearEventLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearEventLog.Click

		' Clear the listview items
		Me.lvEventLog.Items.Clear()

	End Sub

	Private Sub coTabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coTabs.SelectedIndexChanged

		' Update the property grid
		If Not Me.wizard.SelectedTab Is Nothing AndAlso Me.wizard.SelectedTab.Key = "Tab" Then
			If Not Me.coTabs.SelectedItem Is Nothing Then
				' Every coTabs item must be an UltraTab; any other item type throws
				' InvalidCastException here.
				Dim tab As Infragistics.Win.UltraWinTabControl.UltraTab = CType(Me.coTabs.SelectedItem, Infragistics.Win.UltraWinTabControl.UltraTab)
				' Hidden tabs are not selected on the control, but they still appear in the grid
				' below.
				If tab.Visible Then
					Me.ultraTabControl1.SelectedTab = tab
				End If
			End If
			' Runs even when nothing is selected, so a cleared combo also clears the grid.
			Me.pgTab.SelectedObject = Me.coTabs.SelectedItem
		End If

	End Sub

	Private Sub coAppearances_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coAppearances.SelectedIndexChanged

		Dim appear As Infragistics.Win.AppearanceBase = Nothing

		' Has an appearance been selected
		If Me.coAppearances.SelectedIndex > -1 Then

			' Indexes must match the order of the items in coAppearances. Any index above 11
			' leaves appear as Nothing, which clears the grid.
			Select Case Me.coAppearances.SelectedIndex
				Case 0
					appear = Me.ultraTabControl1.Appearance

				Case 1
					appear = Me.ultraTabControl1.ActiveTabAppearance

				Case 2
					appear = Me.ultraTabControl1.ClientAreaAppearance

				Case 3
					appear = Me.ultraTabControl1.CloseButtonAppearance

				Case 4
					appear = Me.ultraTabControl1.HotTrackAppearance

				Case 5
					appear = Me.ultraTabControl1.HotTrackCloseButtonAppearance

				Case 6
					appear = Me.ultraTabControl1.PressedCloseButtonAppearance

				Case 7
					appear = Me.ultraTabControl1.ScrollButtonAppearance

				Case 8
					appear = Me.ultraTabControl1.ScrollTrackAppearance

				Case 9
					appear = Me.ultraTabControl1.SelectedTabAppearance

				Case 10
					appear = Me.ultraTabControl1.TabHeaderAreaAppearance

				Case 11
					appear = Me.ultraTabControl1.TabListButtonAppearance

			End Select

			' Put the selected object in the property grid
			Me.pgAppearance.SelectedObject = appear
		End If

	End Sub

	Private Sub tbInterTabSpacing_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbInterTabSpacing.Scroll

		' Update the inter-tab spacing
		Me.RefreshInterTabSpacing()

	End Sub

	Private Sub chInterTabSpacingDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chInterTabSpacingDefault.CheckedChanged

		' Update the inter-tab spacing
		Me.RefreshInterTabSpacing()

	End Sub

	Private Sub tbInterRowSpacing_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbInterRowSpacing.Scroll

		' Update the inter-row spacing
		Me.RefreshInterRowSpacing()

	End Sub

	Private Sub chInterRowSpacingDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chInterRowSpacingDefault.CheckedChanged

		' Update the inter-row spacing
		Me.RefreshInterRowSpacing()

	End Sub

	Private Sub udTabSizeWidth_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udTabSizeWidth.ValueChanged

		' Size is a structure, so TabSize.Height cannot be assigned in place. A new Size is built
		' that keeps the current height. Convert.ToInt32 rounds a Decimal to the nearest even
		' number, so 2.5 becomes 2.
		Me.ultraTabControl1.TabSize = New System.Drawing.Size( _
			Convert.ToInt32(Me.udTabSizeWidth.Value), Me.ultraTabControl1.TabSize.Height)

	End Sub

	Private Sub udTabSizeHeight_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udTabSizeHeight.ValueChanged

		' A new Size is built that keeps the current width, since a Size returned by a property
		' cannot be changed in place.
		Me.ultraTabControl1.TabSize = New System.Drawing.Size(Me.ultraTabControl1.TabSize.Width, _
			  Convert.ToInt32(Me.udTabSizeHeight.Value))

	End Sub

	Private Sub udTabPaddingWidth_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udTabPaddingWidth.ValueChanged

		' A new Size is built that keeps the current padding height.
		Me.ultraTabControl1.TabPadding = New System.Drawing.Size( _
			Convert.ToInt32(Me.udTabPaddingWidth.Value), Me.ultraTabControl1.TabPadding.Height)

	End Sub

	Private Sub udTabPaddingHeight_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udTabPaddingHeight.ValueChanged

		' A new Size is built that keeps the current padding width.
		Me.ultraTabControl1.TabPadding = New System.Drawing.Size( _
			 Me.ultraTabControl1.TabPadding.Width, Convert.ToInt32(Me.udTabPaddingHeight.Value))

	End Sub

	''' <summary>
	''' Assigning a field of TabPageMargins changes the control directly, because Margins is a
	''' reference type.
	''' </summary>
	Private Sub tbTopMargin_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbTopMargin.Scroll

		' Update the top margin
		Me.ultraTabControl1.TabPageMargins.Top = Me.tbTopMargin.Value

		' Update the label AFTER the control has been moved
		Me.RefreshMarginLabelValues()

	End Sub

	Private Sub tbLeftMargin_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbLeftMargin.Scroll

		' Update the left margin
		Me.ultraTabControl1.TabPageMargins.Left = Me.tbLeftMargin.Value

		' Update the label AFTER the control has been moved
		Me.RefreshMarginLabelValues()

	End Sub

	Private Sub tbRightMargin_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbRightMargin.Scroll

		' Update the right margin
		Me.ultraTabControl1.TabPageMargins.Right = Me.tbRightMargin.Value

		' Update the label AFTER the control has been moved
		Me.RefreshMarginLabelValues()

	End Sub

	Private Sub tbBottomMargin_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbBottomMargin.Scroll

		' Update the bottom margin
		Me.ultraTabControl1.TabPageMargins.Bottom = Me.tbBottomMargin.Value

		' Update the label AFTER the control has been moved
		Me.RefreshMarginLabelValues()

	End Sub

	''' <summary>
	''' TabPageMargins can be changed field by field only because Margins is a class. The local
	''' variable therefore edits the control's own margins, not a copy.
	''' </summary>
	Private Sub cmdResetMarginsToDefaults_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdResetMarginsToDefaults.Click

		' Get the dynamic margins from the control
		Dim margins As Infragistics.Win.Margins = Me.ultraTabControl1.TabPageMargins

		' Set the values to -1 to indicate we are using defaults
		margins.Left = -1
		margins.Top = -1
		margins.Right = -1
		margins.Bottom = -1

		' Update the track bar values
		Me.RefreshMarginTrackBarValues()

		' And then update the labels
		Me.RefreshMarginLabelValues()

	End Sub

	Private Sub coScrollButtons_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coScrollButtons.SelectedIndexChanged

		' Skip the -1 index a cleared combo reports.
		If Me.coScrollButtons.SelectedIndex > -1 Then

			' Set the control's value to the value in the combobox
			Me.ultraTabControl1.ScrollButtons = DirectCast(Me.coScrollButtons.SelectedItem, Infragistics.Win.UltraWinTabs.TabScrollButtons)

			' Update the display to reflect the change
			Me.RefreshScrollBarValues()
		End If

	End Sub

	Private Sub coScrollButtonStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coScrollButtonStyle.SelectedIndexChanged

		If Me.coScrollButtonStyle.SelectedIndex > -1 Then

			' Set the control's value to the value in the combobox
			Me.ultraTabControl1.ScrollButtonStyle = DirectCast(Me.coScrollButtonStyle.SelectedItem, Infragistics.Win.UIElementButtonStyle)

		End If

	End Sub

	Private Sub coScrollArrowStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coScrollArrowStyle.SelectedIndexChanged

		If Me.coScrollArrowStyle.SelectedIndex > -1 Then

			' Set the control's value to the value in the combobox
			Me.ultraTabControl1.ScrollArrowStyle = DirectCast(Me.coScrollArrowStyle.SelectedItem, Infragistics.Win.UltraWinTabs.ScrollArrowStyle)

		End If

	End Sub

	Private Sub chScrollButtonsThemed_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chScrollButtonsThemed.CheckedChanged

		If Me.chScrollButtonsThemed.Checked Then
			' The button and track appearances are always switched together.
			Me.ultraTabControl1.ScrollButtonAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
			Me.ultraTabControl1.ScrollTrackAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
		Else
			Me.ultraTabControl1.ScrollButtonAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			Me.ultraTabControl1.ScrollTrackAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		End If

	End Sub

	Private Sub optScrollButtonsDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optScrollButtonsDefault.CheckedChanged

		' CheckedChanged fires on both the option being checked and the one being unchecked. This
		' guard lets only the newly checked option change the flags.
		If Me.optScrollButtonsDefault.Checked Then
			' Set the default button types using standard bitwise logic
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes Or Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Default

			' Update the display of the checkboxes and track bar controls
			Me.RefreshScrollBarValues()
		End If

	End Sub

	''' <summary>
	''' Only the Default bit is cleared, so specific bits set earlier come back. Example:
	''' NextPrevious|Thumb becomes NextPrevious|Thumb|Default under the Default option, and
	''' NextPrevious|Thumb again here.
	''' </summary>
	Private Sub optScrollButtonsSpecific_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optScrollButtonsSpecific.CheckedChanged

		' Same guard as the Default option: ignore the event raised when this option is unchecked.
		If Me.optScrollButtonsSpecific.Checked Then
			' Turn off the Default scroll buttons flag
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes And Not Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Default

			' Update the display of the checkboxes and track bar controls
			Me.RefreshScrollBarValues()
		End If

	End Sub

	''' <summary>
	''' Only the NextPrevious bit changes; the display is not refreshed here.
	''' </summary>
	Private Sub chNextPrevious_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chNextPrevious.CheckedChanged

		' Turn the bit on...
		If Me.chNextPrevious.Checked Then
			' Set the NextPrevious flag using standard bitwise logic
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes Or Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPrevious

			' ...or the other way
		Else
			' Turn off the NextPrevious flag
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes And Not Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPrevious
		End If

	End Sub

	Private Sub chNextPagePreviousPage_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chNextPagePreviousPage.CheckedChanged

		' Turn the bit on...
		If Me.chNextPagePreviousPage.Checked Then
			' Set the NextPagePreviousPage flag using standard bitwise logic
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes Or Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPagePreviousPage

			' ...or the other way
		Else
			' Turn off the NextPagePreviousPage flag
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes And Not Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPagePreviousPage
		End If

	End Sub

	Private Sub chFirstLast_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chFirstLast.CheckedChanged

		' Turn the bit on...
		If Me.chFirstLast.Checked Then
			' Set the FirstLast flag using standard bitwise logic
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes Or Infragistics.Win.UltraWinTabs.ScrollButtonTypes.FirstLast

			' ...or the other way
		Else
			' Turn off the FirstLast flag
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes And Not Infragistics.Win.UltraWinTabs.ScrollButtonTypes.FirstLast
		End If

	End Sub

	''' <summary>
	''' Unlike the other flag boxes, this one refreshes the display, since the thumb changes the
	''' scroll track extent.
	''' </summary>
	Private Sub chThumb_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chThumb.CheckedChanged

		' Turn the bit on...
		If Me.chThumb.Checked Then
			' Set the Thumb flag using standard bitwise logic
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes Or Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Thumb

			' ...or the other way
		Else
			' Turn off the Thumb flag
			Me.ultraTabControl1.ScrollButtonTypes = Me.ultraTabControl1.ScrollButtonTypes And Not Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Thumb
		End If

		' This will affect the scroll track extent, so let's update the display
		Me.RefreshScrollBarValues()

	End Sub

	''' <summary>
	''' A ScrollTrackExtent of 0 stands for the default. When unchecked, the track bar's current
	''' position is applied at once.
	''' </summary>
	Private Sub chScrollTrackExtentDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chScrollTrackExtentDefault.CheckedChanged

		' If the default value checkbox is checked (enabled), set the tracking extent to 0 (indicating default)
		If Me.chScrollTrackExtentDefault.Checked Then
			Me.ultraTabControl1.ScrollTrackExtent = 0

			' Else set the tracking extent to the value in the trackbar
		Else
			Me.ultraTabControl1.ScrollTrackExtent = Me.tbScrollTrackExtent.Value
		End If

		' Disable the track bar if the default scroll track extent is true
		Me.tbScrollTrackExtent.Enabled = Not Me.chScrollTrackExtentDefault.Checked

		' Update the display
		Me.RefreshScrollBarValues()

	End Sub

	''' <summary>
	''' The track bar is disabled while the default box is checked, so this sets a specific extent
	''' only.
	''' </summary>
	Private Sub tbScrollTrackExtent_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbScrollTrackExtent.Scroll

		' Set the tracking extent to the value in the trackbar
		Me.ultraTabControl1.ScrollTrackExtent = Me.tbScrollTrackExtent.Value

		' Update the display
		Me.RefreshScrollBarValues()

	End Sub

	''' <summary>
	''' MaxVisibleTabRows receives the up/down value rounded to an Int32.
	''' </summary>
	Private Sub udMaxVisibleTabRows_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udMaxVisibleTabRows.ValueChanged

		' Assign the value from the up/down control to the value on the control
		Me.ultraTabControl1.MaxVisibleTabRows = Convert.ToInt32(Me.udMaxVisibleTabRows.Value)

	End Sub

	Private Sub udMinTabWidth_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udMinTabWidth.ValueChanged

		' Assign the value from the up/down control to the value on the control
		Me.ultraTabControl1.MinTabWidth = Convert.ToInt32(Me.udMinTabWidth.Value)

	End Sub

	Private Sub udMaxTabWidth_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udMaxTabWidth.ValueChanged

		' Assign the value from the up/down control to the value on the control
		Me.ultraTabControl1.MaxTabWidth = Convert.ToInt32(Me.udMaxTabWidth.Value)

	End Sub

	Private Sub coNavigationStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coNavigationStyle.SelectedIndexChanged

		' Has a valid value been selected
		If Me.coNavigationStyle.SelectedIndex > -1 Then
			' Items must be NavigationStyle values or CType throws.
			Me.ultraTabControl1.NavigationStyle = CType(Me.coNavigationStyle.SelectedItem, Infragistics.Win.UltraWinTabControl.NavigationStyle)
		End If

	End Sub

	Private Sub coShowTabListButton_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coShowTabListButton.SelectedIndexChanged

		' Has a valid value been selected
		If Me.coShowTabListButton.SelectedIndex > -1 Then
			' Items must be DefaultableBoolean values.
			Me.ultraTabControl1.ShowTabListButton = CType(Me.coShowTabListButton.SelectedItem, Infragistics.Win.DefaultableBoolean)
		End If

	End Sub

	Private Sub coShowPartialTabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles coShowPartialTabs.SelectedIndexChanged

		' Has a valid value been selected
		If Me.coShowPartialTabs.SelectedIndex > -1 Then
			Me.ultraTabControl1.ShowPartialTabs = CType(Me.coShowPartialTabs.SelectedItem, Infragistics.Win.DefaultableBoolean)
		End If

	End Sub

	''' <summary>
	''' Refreshes the close button controls before switching the wizard page.
	''' </summary>
	Private Sub optCloseButtons_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optCloseButtons.CheckedChanged

		' Update the display
		Me.RefreshCloseButtonValues(False)

		' Select the CloseButtons tab on the instructional wizard
		Me.wizard.SelectedTab = Me.wizard.Tabs("CloseButtons")

	End Sub


	''' <summary>
	''' One handler serves three combos. It tells them apart by reference, so each combo must appear
	''' in the Handles list and in a branch below.
	''' </summary>
	Private Sub OnCloseButtonComboBoxSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTabCloseButtonVisibility.SelectedIndexChanged, _
																												cboTabCloseButtonAlignment.SelectedIndexChanged, cboCloseButtonLocation.SelectedIndexChanged

		' Cast the sender
		Dim senderComboBox As ComboBox = CType(sender, ComboBox)

		' Identify the control that invoked the event
		If senderComboBox Is Me.cboCloseButtonLocation Then
			' Each combo's items must be values of the enum cast to here.
			Me.ultraTabControl1.CloseButtonLocation = CType(senderComboBox.SelectedItem, Infragistics.Win.UltraWinTabs.TabCloseButtonLocation)
			' The tab close button group is enabled only when close buttons are placed on the tabs
			' themselves.
			Me.grpTabCloseButton.Enabled = CType(IIf(Me.ultraTabControl1.CloseButtonLocation = Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.Tab, True, False), Boolean)

		ElseIf senderComboBox Is Me.cboTabCloseButtonAlignment Then
			Me.ultraTabControl1.TabCloseButtonAlignment = CType(senderComboBox.SelectedItem, Infragistics.Win.UltraWinTabs.TabCloseButtonAlignment)

		ElseIf senderComboBox Is Me.cboTabCloseButtonVisibility Then
			Me.ultraTabControl1.TabCloseButtonVisibility = CType(senderComboBox.SelectedItem, Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility)
		End If


	End Sub

	''' <summary>
	''' Only wired to chkAllowTabClosing, so sender is always a CheckBox.
	''' </summary>
	Private Sub OnAllowTabClosingCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAllowTabClosing.CheckedChanged

		' Cast the sender
		Dim senderCheckBox As CheckBox = CType(sender, CheckBox)

		Me.ultraTabControl1.AllowTabClosing = senderCheckBox.Checked

	End Sub
End Class


#Region "EventWrapper class"

Partial Public Class Form1
	''' <summary>
	''' Wraps an UltraTabControlEventId so that lists show the enum member's name through ToString.
	''' </summary>
	Private Class EventWrapper
		Private eventID As Infragistics.Win.UltraWinTabControl.UltraTabControlEventId

		Friend Sub New(ByVal eventId As Infragistics.Win.UltraWinTabControl.UltraTabControlEventId)
			Me.eventID = eventId
		End Sub

		Friend ReadOnly Property Id() As Infragistics.Win.UltraWinTabControl.UltraTabControlEventId
			Get
				Return Me.eventID
			End Get
		End Property

		Friend ReadOnly Property Name() As String
			Get
				' Enum.GetName returns Nothing for a value that is not a defined member, such as a
				' combination of members, so Name and ToString can be Nothing.
				Return [Enum].GetName(GetType(Infragistics.Win.UltraWinTabControl.UltraTabControlEventId), Me.eventID)
			End Get
		End Property

		Public Overrides Function ToString() As String
			Return Me.Name
		End Function
	End Class
End Class

#End Region ' EventWrapper class
