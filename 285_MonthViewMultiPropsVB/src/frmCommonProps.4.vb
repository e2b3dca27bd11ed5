' Builds an options form that pushes settings onto a month view control, a calendar combo and a
' calendar info object. The load handler loads a style library, fills each enum combo with every
' named value of its enum and preselects a default, then rebuilds the tab pages. Selecting a
' default fires the same change handler a user selection would, so the defaults are also applied
' to the controls during load. Each group of option controls shares one handler that identifies
' its sender by reference and copies the new value to one or both controls. UpdateMenuState shows
' and checks context menu items according to which context day, day of week, week and month
' objects are set.
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.CalendarCombo
Imports System.ComponentModel


Partial Public Class frmCommonProps
	Inherits System.Windows.Forms.Form

	Private Sub frmCommonProps_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Dim g As New GetStyleLibrary()
		Dim styleLibraryName As String
		' The library name comes from GetIsl and is loaded into StyleManager before any combo is
		' filled, so it is in place before the handlers below start setting properties.
		styleLibraryName = g.GetIsl()
		StyleManager.Load(styleLibraryName)

		Me.InitializeFontNameCombo()

		' InitializeCombo selects the default item, which raises SelectedIndexChanged and runs
		' ComboSelectedIndexChanged, so each default listed here is also written to the controls.
		' A default cast from a number, such as CType(7, FirstDayOfWeek), is selected only if it
		' equals one of the enum's named values; otherwise the combo is left with no selection and
		' nothing is applied.
		Me.InitializeCombo(Me.cboBorderStyle, UIElementBorderStyle.Default)			'group 04, tab 06
		Me.InitializeCombo(Me.cboBorderStyleDay, UIElementBorderStyle.Default)			'group 04, tab 06
		Me.InitializeCombo(Me.cboBorderStyleMonthHeader, UIElementBorderStyle.Default)	'group 04, tab 06
		Me.InitializeCombo(Me.cboBorderStyleMonthPopup, UIElementBorderStyle.Default)	'group 04, tab 06
		Me.InitializeCombo(Me.cboDayDisplayStyle, CType(0, UltraWinSchedule.DayDisplayStyle))									'group 02, tab 02
		Me.InitializeCombo(Me.cboDayOfWeekCaptionStyle, CType(0, UltraWinSchedule.DayOfWeekCaptionStyle))							'group 02, tab 02
		Me.InitializeCombo(Me.cboDayOfWeekDisplayStyle, CType(0, UltraWinSchedule.DayOfWeekDisplayStyle))							'group 02, tab 02
		Me.InitializeCombo(Me.cboMonthHeaderCaptionStyle, CType(1, UltraWinSchedule.MonthHeaderCaptionStyle))				'group 02, tab 02
		Me.InitializeCombo(Me.cboMonthOrientation, CType(0, UltraWinSchedule.MonthOrientation))								'group 02, tab 02
		Me.InitializeCombo(Me.cboButtonStyle, UIElementButtonStyle.Default)											'group 04, tab 01
		Me.InitializeCombo(Me.cboTipStyle, CType(-1, UltraWinSchedule.TipStyleDay))									'group 01, tab 02
		' The size list comes from the designer; choosing the third entry fires
		' cboFontSize_SelectedIndexChanged, which parses that entry and applies it as the initial
		' font size.
		Me.cboFontSize.SelectedIndex = 2																			'group 01, tab 01
		Me.InitializeCombo(Me.cboCalendarAlign, ContentAlignment.MiddleCenter)										'group 02, tab 01
		Me.InitializeCombo(Me.cboResizeMode, CType(0, UltraWinSchedule.ResizeMode))									'group 03, tab 02
		'group 04, tab 01
		Me.InitializeCombo(Me.cboBorderStyleDropDown, UIElementBorderStyle.RaisedSoft)
		Me.InitializeCombo(Me.cboDateButtonAction, CType(0, UltraWinSchedule.DateButtonAction))
		Me.InitializeCombo(Me.cboDateButtonType, CType(0, UltraWinSchedule.DateButtonType))
		Me.InitializeCombo(Me.cboSpinIncrement, CType(0, UltraWinSchedule.SpinIncrementUnit))
		Me.InitializeCombo(Me.cboDateSelectionType, CType(0, UltraWinSchedule.DateSelectionType))

		Me.InitializeCombo(Me.cboFirstDayOfWeek, CType(7, UltraWinSchedule.FirstDayOfWeek))
		Me.InitializeCombo(Me.cboSelectTypeDay, CType(2, UltraWinSchedule.SelectType))
		Me.InitializeCombo(Me.cboWeekRule, Globalization.CalendarWeekRule.FirstFourDayWeek)

		' Assigning these values raises ValueChanged on both date combos; their handlers return
		' early while bInitializing is True, so the calendar info is not written back with its own
		' range.
		Me.ultraCalendarComboMaxDate.Value = UltraCalendarInfo1.MaxDate
		Me.ultraCalendarComboMinDate.Value = UltraCalendarInfo1.MinDate

		Me.PopulateLookAppearanceListBox()

		' Clearing and re-adding the pages fixes the tab order to the order of this array.
		Me.tabControl1.TabPages.Clear()
		Dim allTabs() As TabPage = New TabPage() {tabPageCalendarInfo, tabPageCalendarLook, tabPageCalendarLook2, tabPageGeneral, tabPageHeaders, tabPageBorderStyles, tabPageSize, tabPageMonthViewMulti, tabPageCalendarCombo, tabPageCalendarCombo2, tabPageCalendarCombo3}
		Me.tabControl1.TabPages.AddRange(allTabs)

		Me.chkUseEditContext.Enabled = False
	End Sub

	#Region "Initialize Combos"
		''' <summary>
		''' Items are added as boxed enum values rather than strings, so the change handler can cast
		''' SelectedItem straight back to the enum, while the list still shows each value's name. A
		''' Nothing combo is skipped. If two names share one value, Enum.Parse returns the same
		''' value for both, the default matches both entries and the later one ends up selected.
		''' </summary>
		Private Sub InitializeCombo(ByVal cbo As ComboBox, ByVal defaultEnum As [Enum])
			If cbo Is Nothing Then
				Return
			End If
			Dim behaviorType As Type = defaultEnum.GetType()
			cbo.Items.Clear()
			Dim values() As String = [Enum].GetNames(behaviorType)
			For Each value As String In values
				Dim valueObj As Object = [Enum].Parse(behaviorType, value)
				Dim index As Short = cbo.Items.Add(valueObj)
				' Equals compares both enum type and value, so a default of a different enum type
				' never selects anything.
				If defaultEnum.Equals(valueObj) Then
					cbo.SelectedIndex = index
				End If
			Next value
		End Sub

		''' <summary>
		''' Dispatches on the sender's identity: each branch casts the selected enum value and
		''' writes it to the month view, the calendar combo, or both, and the shared properties are
		''' set on both so the two controls stay in step.
		''' </summary>
		Private Sub ComboSelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles _
				cboTipStyle.SelectedIndexChanged, _
				cboMonthOrientation.SelectedIndexChanged, _
				cboDayDisplayStyle.SelectedIndexChanged, _
				cboBorderStyleMonthPopup.SelectedIndexChanged, _
				cboBorderStyleMonthHeader.SelectedIndexChanged, _
				cboBorderStyleDay.SelectedIndexChanged, _
				cboBorderStyle.SelectedIndexChanged, _
				cboResizeMode.SelectedIndexChanged, _
				cboCalendarAlign.SelectedIndexChanged, _
				cboMonthHeaderCaptionStyle.SelectedIndexChanged, _
				cboDayOfWeekDisplayStyle.SelectedIndexChanged, _
				cboDayOfWeekCaptionStyle.SelectedIndexChanged, _
				cboBorderStyleDropDown.SelectedIndexChanged, _
				cboDateSelectionType.SelectedIndexChanged, _
				cboSpinIncrement.SelectedIndexChanged, _
				cboWeekRule.SelectedIndexChanged, _
				cboSelectTypeDay.SelectedIndexChanged, _
				cboFirstDayOfWeek.SelectedIndexChanged, _
				cboButtonStyle.SelectedIndexChanged


			'  Determine which combo box fired the event.
			If sender Is Nothing Or Not (TypeOf sender Is ComboBox) Then
				Return
			End If
			' Every item added by InitializeCombo is an enum value, which is what lets each branch
			' below cast SelectedItem with CType.
			Dim cbo As ComboBox = CType(sender, ComboBox)
			If cbo.SelectedIndex = -1 Or cbo.SelectedItem.GetType().IsEnum = False Then
				'  If no item is selected, we have nothing to do. If the 
				'  selected item is not an enum, we have a problem.
				Return
			End If

			' A property setter may reject a value; the exception text is shown and the handler
			' ends. In a branch that sets two controls, an assignment made before the throw is
			' kept.
			Try
				If cbo Is Me.cboBorderStyle Then
					Me.UltraMonthViewMulti1.BorderStyle = CType(cbo.SelectedItem, UIElementBorderStyle)									'group 04, tab 06
					Me.UltraCalendarCombo1.BorderStyle = CType(cbo.SelectedItem, UIElementBorderStyle)									'group 04, tab 06
				ElseIf cbo Is Me.cboBorderStyleDay Then
					Me.UltraMonthViewMulti1.BorderStyleDay = CType(cbo.SelectedItem, UIElementBorderStyle)								'group 04, tab 06
					Me.UltraCalendarCombo1.BorderStyleDay = CType(cbo.SelectedItem, UIElementBorderStyle)									'group 04, tab 06
				ElseIf cbo Is Me.cboBorderStyleMonthHeader Then
					Me.UltraMonthViewMulti1.BorderStyleMonthHeader = CType(cbo.SelectedItem, UIElementBorderStyle)							'group 04, tab 06
					Me.UltraCalendarCombo1.BorderStyleMonthHeader = CType(cbo.SelectedItem, UIElementBorderStyle)							'group 04, tab 06
				ElseIf cbo Is Me.cboBorderStyleMonthPopup Then
					Me.UltraMonthViewMulti1.BorderStyleMonthPopup = CType(cbo.SelectedItem, UIElementBorderStyle)							'group 04, tab 06
					Me.UltraCalendarCombo1.BorderStyleMonthPopup = CType(cbo.SelectedItem, UIElementBorderStyle)							'group 04, tab 06
				ElseIf cbo Is Me.cboDayDisplayStyle Then
					Me.UltraMonthViewMulti1.DayDisplayStyle = CType(cbo.SelectedItem, UltraWinSchedule.DayDisplayStyle)					'group 02, tab 02
					Me.UltraCalendarCombo1.DayDisplayStyle = CType(cbo.SelectedItem, UltraWinSchedule.DayDisplayStyle)					'group 02, tab 02
				ElseIf cbo Is Me.cboDayOfWeekCaptionStyle Then
					Me.UltraMonthViewMulti1.DayOfWeekCaptionStyle = CType(cbo.SelectedItem, UltraWinSchedule.DayOfWeekCaptionStyle)	'group 02, tab 02
					Me.UltraCalendarCombo1.DayOfWeekCaptionStyle = CType(cbo.SelectedItem, UltraWinSchedule.DayOfWeekCaptionStyle)		'group 02, tab 02
				ElseIf cbo Is Me.cboDayOfWeekDisplayStyle Then
					Me.UltraMonthViewMulti1.DayOfWeekDisplayStyle = CType(cbo.SelectedItem, UltraWinSchedule.DayOfWeekDisplayStyle)	'group 02, tab 02
					Me.UltraCalendarCombo1.DayOfWeekDisplayStyle = CType(cbo.SelectedItem, UltraWinSchedule.DayOfWeekDisplayStyle)		'group 02, tab 02
				ElseIf cbo Is Me.cboMonthHeaderCaptionStyle Then
					Me.UltraMonthViewMulti1.MonthHeaderCaptionStyle = CType(cbo.SelectedItem, UltraWinSchedule.MonthHeaderCaptionStyle)'group 02, tab 02
					Me.UltraCalendarCombo1.MonthHeaderCaptionStyle = CType(cbo.SelectedItem, UltraWinSchedule.MonthHeaderCaptionStyle)	'group 02, tab 02
				ElseIf cbo Is Me.cboMonthOrientation Then
					Me.UltraMonthViewMulti1.MonthOrientation = CType(cbo.SelectedItem, UltraWinSchedule.MonthOrientation)					'group 02, tab 02
					Me.UltraCalendarCombo1.MonthOrientation = CType(cbo.SelectedItem, UltraWinSchedule.MonthOrientation)					'group 02, tab 02
				ElseIf cbo Is Me.cboButtonStyle Then
					Me.UltraMonthViewMulti1.ButtonStyle = CType(cbo.SelectedItem, UIElementButtonStyle)									'group 04, tab 01
					Me.UltraCalendarCombo1.ButtonStyle = CType(cbo.SelectedItem, UIElementButtonStyle)									'group 04, tab 01
				ElseIf cbo Is Me.cboTipStyle Then
					Me.UltraMonthViewMulti1.TipStyle = CType(cbo.SelectedItem, UltraWinSchedule.TipStyleDay)								'group 01, tab 02
					Me.UltraCalendarCombo1.TipStyle = CType(cbo.SelectedItem, UltraWinSchedule.TipStyleDay)								'group 01, tab 02
				ElseIf cbo Is Me.cboCalendarAlign Then
					' Alignment and resize mode are written only to the month view; the calendar
					' combo is not changed by these two combos.
					Me.UltraMonthViewMulti1.CalendarAlign = CType(cbo.SelectedItem, ContentAlignment)										'group 02, tab 01
				ElseIf cbo Is Me.cboResizeMode Then
					Me.UltraMonthViewMulti1.ResizeMode = CType(cbo.SelectedItem, UltraWinSchedule.ResizeMode)								'group 03, tab 02
				ElseIf cbo Is Me.cboBorderStyleDropDown Then
					' Drop-down border, selection type and spin increment unit apply only to the
					' calendar combo.
					Me.UltraCalendarCombo1.BorderStyleDropDown = CType(cbo.SelectedItem, UIElementBorderStyle)
				ElseIf cbo Is Me.cboDateSelectionType Then
					Me.UltraCalendarCombo1.DateSelectionType = CType(cbo.SelectedItem, DateSelectionType)
				ElseIf cbo Is Me.cboSpinIncrement Then
					Me.UltraCalendarCombo1.SpinButtonIncrement = CType(cbo.SelectedItem, SpinIncrementUnit)
				ElseIf cbo Is Me.cboFirstDayOfWeek Then
					' The last three settings go to UltraCalendarInfo1 rather than to either
					' control.
					Me.UltraCalendarInfo1.FirstDayOfWeek = CType(cbo.SelectedItem, FirstDayOfWeek)
				ElseIf cbo Is Me.cboSelectTypeDay Then
					' Existing selected ranges are cleared first, so no selection made under the
					' previous select type remains once the new type is set.
					Me.UltraCalendarInfo1.SelectedDateRanges.Clear()
					Me.UltraCalendarInfo1.SelectTypeDay = CType(cbo.SelectedItem, SelectType)
				ElseIf cbo Is Me.cboWeekRule Then
					Me.UltraCalendarInfo1.WeekRule = CType(cbo.SelectedItem, Globalization.CalendarWeekRule)
				End If

			Catch ex As Exception
				' The dialog title comes from the SettingsChangeError resource string, and the
				' form is its owner.
				System.Windows.Forms.MessageBox.Show(Me, ex.Message, My.Resources.SettingsChangeError, MessageBoxButtons.OK, MessageBoxIcon.Error)
			End Try
		End Sub
	#End Region ' Initialize Combos

	#Region "Initialize Font Name Combo"
		''' <summary>
		''' Lists the name of every installed font family and selects "Arial" if it is installed;
		''' that selection fires cboFontName_SelectedIndexChanged and applies it. If Arial is
		''' absent, no item is selected and the controls keep their font.
		''' </summary>
		Private Sub InitializeFontNameCombo()
			Dim fontCollection = New System.Drawing.Text.InstalledFontCollection()
			Dim fontFamily As FontFamily
			Dim index As Integer
			For Each fontFamily In fontCollection.Families
				index = Me.cboFontName.Items.Add(fontFamily.Name)
				If fontFamily.Name = "Arial" Then        ' default
					Me.cboFontName.SelectedIndex = index
				End If
			Next fontFamily
		End Sub
	#End Region ' Initialize Font Name Combo

	#Region " Size Combo SelectedIndexChanged "
		''' <summary>
		''' Reads the combo text as "width,height" and applies it as a Size. For example "3,4"
		''' becomes Size(3, 4). Text without a comma fails on vals(1), and "3,4,5" splits into "3"
		''' and "4,5", where the second part fails to parse; either way the handler returns without
		''' changing anything. Int32.Parse accepts surrounding spaces, so " 3, 4" also works.
		''' </summary>
		Private Sub SizeComboSelectedIndexChange(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles _
				cboMonthPadding.SelectedIndexChanged, _
				cboMonthHeaderPadding.SelectedIndexChanged, _
				cboMinimumDaySize.SelectedIndexChanged, _
				cboMonthDimensions.SelectedIndexChanged, _
				cboTextPadding.SelectedIndexChanged
			' Determine which combo box fired the event.
			If sender Is Nothing Or Not (TypeOf sender Is ComboBox) Then
				Return
			End If

			Dim cbo As ComboBox = CType(sender, ComboBox)
			Dim newSize As New Size(0, 0)
			Try
				' The count of 2 limits the split to two parts, so any extra commas stay in the
				' height part.
				Dim vals() As String = cbo.Text.Split(New Char() {","c}, 2)
				newSize = New Size(Int32.Parse(vals(0)), Int32.Parse(vals(1)))
			Catch ex As Exception
				' We probably had invalid text in the combo.
				Return
			End Try

			'  Based on the combo, update the size setting.
			If cbo Is Me.cboMinimumDaySize Then				   'group 02, tab 05
				Me.UltraCalendarCombo1.MinimumDaySize = newSize
				Me.UltraMonthViewMulti1.MinimumDaySize = newSize
			ElseIf cbo Is Me.cboMonthDimensions Then		  'group 02, tab 06
				Me.UltraCalendarCombo1.MonthDimensions = newSize
				Me.UltraMonthViewMulti1.MonthDimensions = newSize
			ElseIf cbo Is Me.cboMonthHeaderPadding Then			'group 02, tab 06
				Me.UltraCalendarCombo1.MonthHeaderPadding = newSize
				Me.UltraMonthViewMulti1.MonthHeaderPadding = newSize
			ElseIf cbo Is Me.cboMonthPadding Then				  'group 02, tab 06
				Me.UltraCalendarCombo1.MonthPadding = newSize
				Me.UltraMonthViewMulti1.MonthPadding = newSize
			ElseIf cbo Is Me.cboTextPadding Then
				Me.UltraCalendarCombo1.TextPadding = newSize
			End If
		End Sub
	#End Region ' Size Combo SelectedIndexChanged

	#Region " Track Bar Scroll "
		''' <summary>
		''' The month view is made square from the single track bar value; a value of 300 gives a
		''' 300 by 300 control.
		''' </summary>
		Private Sub trackBarSize_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles trackBarSize.Scroll
			'  Resize according to the trackbar size.
			Me.UltraMonthViewMulti1.Size = New Size(Me.trackBarSize.Value, Me.trackBarSize.Value)
		End Sub
	#End Region ' Track Bar Scroll

	#Region "Font Options"
		''' <summary>
		''' The selected family name goes to the appearance font of both controls. Any exception is
		''' swallowed, so a rejected name leaves the previous font in place.
		''' </summary>
		Private Sub cboFontName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles cboFontName.SelectedIndexChanged
			Try
				Me.UltraMonthViewMulti1.Appearance.FontData.Name = Me.cboFontName.Text
				Me.UltraCalendarCombo1.Appearance.FontData.Name = Me.cboFontName.Text
			Catch ex As Exception

			End Try
		End Sub

		''' <summary>
		''' Single.Parse uses the current culture, so "10" becomes 10.0 points; text that does not
		''' parse, or a rejected size, is ignored by the empty Catch.
		''' </summary>
		Private Sub cboFontSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles cboFontSize.SelectedIndexChanged
			Try
				Me.UltraMonthViewMulti1.Appearance.FontData.SizeInPoints = Single.Parse(Me.cboFontSize.Text)
				Me.UltraCalendarCombo1.Appearance.FontData.SizeInPoints = Single.Parse(Me.cboFontSize.Text)
			Catch
			End Try
		End Sub


		''' <summary>
		''' Same dispatch scheme as the enum combos: the sender is matched by reference and its
		''' Checked state is written to the matching property on the calendar combo, the month view,
		''' or both. There is no Try block here, so an exception from a setter is not handled in
		''' this method.
		''' </summary>
		Private Sub CheckBoxChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles _
				chkScrollButtons.CheckedChanged, _
				chkTrailingDays.CheckedChanged, _
				chkWeekNumbers.CheckedChanged, _
				chkOverrideFont.CheckedChanged, _
				chkWeekSelection.CheckedChanged, _
				chkMonthSelection.CheckedChanged, _
				chkPlaceHolders.CheckedChanged, _
				chkAllowFocus.CheckedChanged, _
				chkUseAlternateMonthAppearance.CheckedChanged, _
				chkMonthPopup.CheckedChanged, _
				chkMonthHeaders.CheckedChanged, _
				chkUseEditContext.CheckedChanged, _
				chkReadOnly.CheckedChanged, _
				chkAlignDropDownRight.CheckedChanged, _
				chkDateButtonArea.CheckedChanged, _
				chkAutoSelect.CheckedChanged, _
				chkAutoCloseUp.CheckedChanged, _
				chkSpinButtons.CheckedChanged, _
				chkAllowNull.CheckedChanged


			'  Determine which checkbox fired the event.
			If sender Is Nothing Or Not (TypeOf sender Is CheckBox) Then
				Return
			End If
			Dim chk As CheckBox = CType(sender, CheckBox)
			Dim val As Boolean = chk.Checked

			' Drop-down alignment, null handling, auto close-up, auto select, date button area,
			' read-only and spin buttons exist only on the calendar combo, and focus only on the
			' month view.
			If chk Is Me.chkAlignDropDownRight Then
				Me.UltraCalendarCombo1.DropDownAlignRight = val
			ElseIf chk Is Me.chkAllowFocus Then
				Me.UltraMonthViewMulti1.AllowFocus = val
			ElseIf chk Is Me.chkAllowNull Then
				Me.UltraCalendarCombo1.AllowNull = val
			ElseIf chk Is Me.chkAutoCloseUp Then
				Me.UltraCalendarCombo1.AutoCloseUp = val
			ElseIf chk Is Me.chkAutoSelect Then
				Me.UltraCalendarCombo1.AutoSelect = val
			ElseIf chk Is Me.chkDateButtonArea Then
				Me.UltraCalendarCombo1.DateButtonAreaVisible = val
			ElseIf chk Is Me.chkMonthHeaders Then
				Me.UltraCalendarCombo1.MonthHeadersVisible = val							'group 02, tab 06
				Me.UltraMonthViewMulti1.MonthHeadersVisible = val								'group 02, tab 06
			ElseIf chk Is Me.chkMonthPopup Then
				Me.UltraCalendarCombo1.AllowMonthPopup = val										'group 02, tab 06
				Me.UltraMonthViewMulti1.AllowMonthPopup = val										'group 02, tab 06
			ElseIf chk Is Me.chkMonthSelection Then
				Me.UltraCalendarCombo1.AllowMonthSelection = val									'group 02, tab 06
				Me.UltraMonthViewMulti1.AllowMonthSelection = val									'group 02, tab 06
			ElseIf chk Is Me.chkOverrideFont Then
				Me.UltraCalendarCombo1.OverrideFontSettings = val									'group 02, tab 06
				Me.UltraMonthViewMulti1.OverrideFontSettings = val							'group 02, tab 06
			ElseIf chk Is Me.chkPlaceHolders Then
				Me.UltraCalendarCombo1.PlaceHoldersVisible = val									'group 02, tab 06
				Me.UltraMonthViewMulti1.PlaceHoldersVisible = val									'group 02, tab 06
			ElseIf chk Is Me.chkReadOnly Then
				Me.UltraCalendarCombo1.ReadOnly = val
			ElseIf chk Is Me.chkScrollButtons Then
				' IIf returns Object, so its result is cast back to DefaultableBoolean; clearing
				' the box stores an explicit False, not Default.
				Me.UltraCalendarCombo1.MonthScrollButtonsVisible = _
				CType(IIf(val, DefaultableBoolean.True, DefaultableBoolean.False), DefaultableBoolean)					'group 02, tab 06
				Me.UltraMonthViewMulti1.MonthScrollButtonsVisible = _
				CType(IIf(val, DefaultableBoolean.True, DefaultableBoolean.False), DefaultableBoolean)					'group 02, tab 06
			ElseIf chk Is Me.chkSpinButtons Then
				Me.UltraCalendarCombo1.SpinButtonsVisible = val
			ElseIf chk Is Me.chkTrailingDays Then
				Me.UltraCalendarCombo1.TrailingDaysVisible = val										'group 02, tab 06
				Me.UltraMonthViewMulti1.TrailingDaysVisible = val
			ElseIf chk Is Me.chkUseAlternateMonthAppearance Then
				Me.UltraCalendarCombo1.UseAlternateMonthAppearances = val							'group 02, tab 06
				Me.UltraMonthViewMulti1.UseAlternateMonthAppearances = val							'group 02, tab 06
			ElseIf chk Is Me.chkWeekNumbers Then
				Me.UltraCalendarCombo1.WeekNumbersVisible = val										'group 02, tab 06
				Me.UltraMonthViewMulti1.WeekNumbersVisible = val										'group 02, tab 06
			ElseIf chk Is Me.chkWeekSelection Then
				Me.UltraCalendarCombo1.AllowWeekSelection = val										'group 02, tab 06
				Me.UltraMonthViewMulti1.AllowWeekSelection = val
			End If
		End Sub

		Private Sub txtNullDateLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles txtNullDateLabel.TextChanged
			' Runs on every keystroke, so the label is updated with each partial edit.
			Me.UltraCalendarCombo1.NullDateLabel = txtNullDateLabel.Text
		End Sub

		''' <summary>
		''' Picking a format from the list and typing one both end in the same assignment; this
		''' handler covers list picks.
		''' </summary>
		Private Sub cboFormat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles cboFormat.SelectedIndexChanged
			Me.UltraCalendarCombo1.Format = cboFormat.Text
		End Sub


		Private Sub cboFormat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles cboFormat.TextChanged
			' Covers typed text, so the combo's Format is reset on every keystroke, including
			' incomplete format strings.
			Me.UltraCalendarCombo1.Format = cboFormat.Text
		End Sub


	#End Region


	#Region " Calendar Look "

	#Region " Initialize Date Button Combos "
		''' <summary>
		''' Creates a date button on the calendar combo from the date, caption, tooltip and action
		''' fields. Without a selected button type it returns and nothing is added.
		''' </summary>
		Private Sub btnAddDateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles btnAddDateButton.Click


			Dim cbo As ComboBox = Me.cboDateButtonType
			If cbo.SelectedIndex = -1 Then
				Return
			End If

			' The selected item is the boxed DateButtonType value that InitializeCombo put in the
			' list, and the new button is configured from it.
			Dim newDateButton As DateButton = Me.UltraCalendarCombo1.DateButtons.Add(cbo.SelectedItem)
			newDateButton.Date = CType(Me.ultraCalendarComboDateButtonDate.Value, Date)
			newDateButton.Caption = Me.txtDateButtonCaption.Text
			newDateButton.ToolTip = Me.txtDateButtonToolTip.Text
			newDateButton.Action = CType(Me.cboDateButtonAction.SelectedItem, DateButtonAction)
		End Sub
	#End Region ' Initialize Date Button Combos

		Private Sub numericUpDownSpinIncrement_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles numericUpDownSpinIncrement.ValueChanged
			' The Decimal value is rounded by Convert.ToInt32 using banker's rounding, so 2.5
			' gives 2 and 3.5 gives 4.
			Me.UltraCalendarCombo1.SpinButtonIncrementValue = Convert.ToInt32(Me.numericUpDownSpinIncrement.Value)
		End Sub

	#End Region ' Calendar Look

	#Region " Calendar Info "

		Private Sub ultraCalendarComboMinDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles ultraCalendarComboMinDate.ValueChanged
			' Skipped while bInitializing is True so that the load-time assignment of the range
			' does not write back into the calendar info.
			If bInitializing Then
				Return
			End If
			Me.UltraCalendarInfo1.MinDate = CType(Me.ultraCalendarComboMinDate.Value, Date)
		End Sub

		Private Sub ultraCalendarComboMaxDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
			Handles ultraCalendarComboMaxDate.ValueChanged
			' Same guard as the minimum date: only changes made after initialization reach
			' MaxDate.
			If bInitializing Then
				Return
			End If
			Me.UltraCalendarInfo1.MaxDate = CType(Me.ultraCalendarComboMaxDate.Value, Date)
		End Sub


		''' <summary>
		''' Prepares the context menus before they are shown. It resets both menus, clears the reset
		''' checks, hides the day-of-week items, then shows each group only when its context object
		''' is set and checks each item from the Enabled state of the matching calendar object.
		''' </summary>
		Private Sub UpdateMenuState()
			Me.ResetMenuChildren(Me.menuItemCalInfo, True)
			Me.ResetMenuChildren(Me.menuItemCalLook, False)

			' Cleared on each call so that a check left from an earlier opening is not carried
			' over.
			Me.menuItemInfoDOWReset.Checked = False
			Me.menuItemInfoReset.Checked = False

			Me.menuItemDOWEnable.Visible = False
			Me.menuItemDOWHide.Visible = False

			Me.menuItemLookDayOfWeek.Visible = False

			' Each flag is True only when its context object is set, so only the sections that
			' apply to the clicked element are shown.
			Dim isDayVisible As Boolean = Me.contextMenuDay IsNot Nothing
			Dim isDOWVisible As Boolean = Me.contextMenuDayOfWeek IsNot Nothing
			Dim isWeekVisible As Boolean = Me.contextMenuWeek IsNot Nothing
			Dim isMonthVisible As Boolean = Me.contextMenuMonth IsNot Nothing


			' Enable day-specific calendar info.
			Me.menuItemInfoDay.Visible = isDayVisible
			Me.menuItemInfoDayOfMonth.Visible = isDayVisible
			Me.menuItemInfoDayOfYear.Visible = isDayVisible

			' Day, week and month lookups go through the month view's CalendarInfo rather than
			' through UltraCalendarInfo1 directly.
			Dim calendar As UltraCalendarInfo = Me.UltraMonthViewMulti1.CalendarInfo

			If isDayVisible Then
				Dim contextDay As UltraWinSchedule.Day = Me.contextMenuDay
				Me.menuItemInfoDay.Checked = contextDay.Enabled
				' DaysOfMonth is indexed by day number and DaysOfYear by month and day. For a
				' context day of 14 March these read DaysOfMonth(14) and DaysOfYear(3, 14).
				Me.menuItemInfoDayOfMonth.Checked = calendar.DaysOfMonth(contextDay.Date.Day).Enabled
				Me.menuItemInfoDayOfYear.Checked = calendar.DaysOfYear(contextDay.Date.Month, contextDay.Date.Day).Enabled
			End If


			' Enable day-specific calendar look.
			Me.menuItemLookDay.Visible = isDayVisible
			Me.menuItemLookDayOfMonth.Visible = isDayVisible
			Me.menuItemLookDayOfYear.Visible = isDayVisible


			' Enable day-of-week-specific calendar info and look.
			Me.menuItemDOWEnable.Visible = isDOWVisible
			Me.menuItemDOWHide.Visible = isDOWVisible
			Me.menuItemLookDayOfWeek.Visible = isDOWVisible

			If isDOWVisible Then
				Me.menuItemDOWEnable.Checked = Me.contextMenuDayOfWeek.Enabled
			End If


			' Enable week-specific calendar info and look.
			Me.menuItemInfoWeek.Visible = isWeekVisible
			Me.menuItemInfoWeekOfYear.Visible = isWeekVisible

			If isWeekVisible Then
				Dim contextWeek As UltraWinSchedule.Week = Me.contextMenuWeek
				Me.menuItemInfoWeek.Checked = contextWeek.Enabled
				' WeeksOfYear is indexed by the context week's WeekNumber, so week 10 reads
				' WeeksOfYear(10).
				Me.menuItemInfoWeekOfYear.Checked = calendar.WeeksOfYear(contextWeek.WeekNumber).Enabled
			End If

			Me.menuItemLookWeek.Visible = isWeekVisible
			Me.menuItemLookWeekOfYear.Visible = isWeekVisible


			' Enable month-specific calendar info and look.
			Me.menuItemInfoMonth.Visible = isMonthVisible
			Me.menuItemInfoMonthOfYear.Visible = isMonthVisible

			If isMonthVisible Then
				Dim contextMonth As UltraWinSchedule.Month = Me.contextMenuMonth
				Me.menuItemInfoMonth.Checked = contextMonth.Enabled
				' MonthsOfYear is indexed by MonthNumber, and the year check is read from
				' contextMonth.Year, so the year items can only reflect a year when a month is
				' set.
				Me.menuItemInfoMonthOfYear.Checked = calendar.MonthsOfYear(contextMonth.MonthNumber).Enabled
				Me.menuItemInfoYear.Checked = contextMonth.Year.Enabled
			End If
			Me.menuItemLookMonth.Visible = isMonthVisible
			Me.menuItemLookMonthOfYear.Visible = isMonthVisible

			' The year items stay visible but are enabled only when a context month supplies the
			' year they act on.
			Me.menuItemInfoYear.Enabled = isMonthVisible
			Me.menuItemLookYear.Enabled = isMonthVisible
		End Sub

	#End Region ' Calendar Info



End Class
