using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Text;
using System.Windows.Forms;

using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;

using Infragistics.Shared;

namespace Infragistics.Win.UltraWinSchedule.Samples
{
	/// <summary>
	/// Form to display time slot settings for an owner.
	/// </summary>
	public class frmOwnerTimeSlotSettings : Form
	{
		#region Private members

		/// <summary>
		/// Extension used when saving date settings for an owner to a file.
		/// </summary>
		const string SettingsFileExtension = "bin";	

		/// <summary>
		/// Copy of the main form's owner.
		/// </summary>
		private Owner _owner;

		/// <summary>
		/// The owner of main form whose DateSettings will be changed by the user.
		/// </summary>
		private Owner originalOwner;

		/// <summary>
		/// Backup of appearance for date settings in the DateView.
		/// </summary>
		private AppearanceBase dateSettingsAppearance;

		/// <summary>
		/// Currently selected time slot settings.
		/// </summary>
		private OwnerTimeSlotSettings _currentSettings;

		/// <summary>
		/// Default color for specified dates in the main date view.
		/// </summary>
		private Color dateSettingsColor = Color.Red;

		/// <summary>
		/// Default beige color to highlight time ranges that have been set.
		/// </summary>
		private Color timeRangeDefaultColor = Color.Beige;

		#endregion Private members

		// This enum is used in the ShowMe method to specify the mode this dialog is displayed in.
		#region DialogMode

		/// <summary>
		/// Defines the enumeration for dialog modes.
		/// </summary>
		public enum DialogMode
		{
			/// <summary>
			/// In this mode the 'Working hours' option is selected initially.
			/// </summary>
			WorkingHours,

			/// <summary>
			/// In this mode the 'Time range appearances' option is selected initially.
			/// </summary>
			TimeRangeAppearances
		}

		#endregion DialogMode

		#region DateMode

		/// <summary>
		/// Defines the enumeration for the three modes of date settings.
		/// </summary>
		public enum DateMode
		{
			/// <summary>
			/// Invalid date mode.
			/// </summary>
			None,

			/// <summary>
			/// Date.
			/// </summary>
			/// <remarks>
			/// Set date-settings that are used on a specific date.
			/// </remarks>
			Date,

			/// <summary>
			/// Day of week.
			/// </summary>
			/// <remarks>
			/// Set date-settings that are used on a specific day of week.
			/// </remarks>
			DayOfWeek,

			/// <summary>
			/// OwnerRecurringDateSettings.
			/// </summary>
			/// <remarks>
			/// Set date-settings that are used on a recurring basis (similar to recurring appointments).
			/// </remarks>
			Recurring
		}

		#endregion DateMode

		#region Constructor

		/// <summary>
		/// Initializes a new instance of the frmOwnerTimeSlotSettings class.
		/// </summary>
		public frmOwnerTimeSlotSettings()
		{
			//
			// Required for Windows Form Designer support
			//
			this.InitializeComponent();

			this.MaximizeBox = this.MinimizeBox = false;
		} 

		#endregion Constructor

		#region Properties

		#region WorkingHours

		/// <summary>
		/// Gets the working hours for the current owner.
		/// </summary>
		/// <remarks>Returns null unless the 'optWorkingHours' radiobutton is checked.</remarks>
		private TimeRangesCollection WorkingHours
		{
			get
			{
				// Null here means the other option is active, not that the owner has no working
				// hours.
				if (!this.optWorkingHours.Checked)
					return null;

				if (_currentSettings == null)
					return null;

				return ((TimeSlotSettings)_currentSettings).WorkingHours;
			}
		} 

		#endregion WorkingHours

		#region TimeRangeAppearances

		/// <summary>
		/// Gets the time range appearances for the current date settings.
		/// </summary>
		/// <remarks>Returns null unless the 'optTimeRangeAppearances' radiobutton is checked.</remarks>
		private TimeRangeAppearancesCollection TimeRangeAppearances
		{
			get
			{
				if (!this.optTimeRangeAppearances.Checked)
					return null;

				if (_currentSettings == null)
					return null;

				return _currentSettings.TimeRangeAppearances;
			}
		} 

		#endregion TimeRangeAppearances

		#region ShouldEnableClearButton

		/// <summary>
		/// Gets a value indicating whether the clear button should be enabled.
		/// </summary>
		/// <remarks>
		/// Returns true when the currently selected item collection has any items to remove.
		/// </remarks>
		private bool ShouldEnableClearButton
		{
			get
			{
				if (this.optWorkingHours.Checked)
				{
					TimeRangesCollection workingHours = this.WorkingHours;
					return workingHours != null && workingHours.Count > 0;
				}
				else if (this.optTimeRangeAppearances.Checked)
				{
					TimeRangeAppearancesCollection timeRangeAppearances = this.TimeRangeAppearances;
					return timeRangeAppearances != null && timeRangeAppearances.Count > 0;
				}

				return false;
			}
		} 

		#endregion ShouldEnableClearButton

		#region CurrentSettings

		/// <summary>
		/// Gets or sets current time slot settings.
		/// </summary>
		/// <remarks>
		/// Enables/disables the time range group depending on whether the specified current settings parameter is null.
		/// </remarks>
		private OwnerTimeSlotSettings CurrentSettings
		{
			get
			{
				return _currentSettings;
			}
			set
			{
				_currentSettings = value;
				// With no current settings, the whole time range group, including the day view and
				// its buttons, is disabled.
				this.grpTimeRange.Enabled = _currentSettings != null;
			}
		} 

		#endregion CurrentSettings

		#region CurrentDateMode

		/// <summary>
		/// Gets the currently selected mode for owner's date settings.
		/// </summary>
		public frmOwnerTimeSlotSettings.DateMode CurrentDateMode
		{
			get
			{
				// Tabs are identified by page key rather than a fixed index. Any index that is
				// neither the day-of-week page nor the date page maps to Recurring.
				bool notDayOfWeek = this.tabDateMode.SelectedIndex != this.tabDateMode.TabPages.IndexOfKey(this.tabDayOfWeekSettings.Name);
				bool notDate = this.tabDateMode.SelectedIndex != this.tabDateMode.TabPages.IndexOfKey(this.tabDateSettings.Name);

				if(notDayOfWeek)
				{
					if(notDate)
						return DateMode.Recurring;

					return DateMode.Date;
				}

				return DateMode.DayOfWeek;
			}
		} 

		#endregion CurrentDateMode

		#region CurrentTimeRangeAppearance

		/// <summary>
		/// Gets or sets the currently selected time range appearance.
		/// </summary>
		/// <remarks>
		/// Sets the currently selected object for the time range appearances property grid to either property wrapper created from the specified time range appearance, or null if the specified time range appearance is null.
		/// </remarks>
		private TimeRangeAppearance CurrentTimeRangeAppearance
		{
			get
			{
				TimeRangeAppearancePropertyGridWrapper wrapper = this.pgAppearances.SelectedObject as TimeRangeAppearancePropertyGridWrapper;
				if (wrapper == null)
					return null;

				return wrapper.TimeRangeAppearance;
			}
			set
			{
				TimeRangeAppearancePropertyGridWrapper wrapper = value != null ? new TimeRangeAppearancePropertyGridWrapper(value) : null;
				this.pgAppearances.SelectedObject = wrapper;
				// With no appearance selected, the group caption falls back to the generic
				// resource text.
				this.grpAppearances.Text = wrapper != null ? wrapper.ToString() : Properties.Resources.TimeRangeAppearanceProperties;
			}
		}

		#endregion CurrentTimeRangeAppearance

		#region SelectedTimeRange

		/// <summary>
		/// Gets the currently selected time range in the time slots panel.
		/// </summary>
		/// <remarks>
		/// Gets the start and end time of the selected time range based on the time portion of the DateTime values of the dayview's SelectedTimeSlotRange.
		/// </remarks>
		private TimeRange SelectedTimeRange
		{
			get
			{
				TimeSpan start = dayView.SelectedTimeSlotRange.StartDateTime.TimeOfDay;
				TimeSpan end = dayView.SelectedTimeSlotRange.EndDateTime.TimeOfDay;

				// Only the time of day is used, so the range is the same whichever date the view
				// shows.
				return new TimeRange(start, end);
			}
		}

		#endregion SelectedTimeRange

		#endregion Properties

		#region Methods

		#region Public

		#region ShowMe

		/// <summary>
		/// Displays the dialog for editing the date settings of the specified owner.
		/// </summary>
		/// <param name="owner">Instance of owner whose date settings will be edited.</param>
		/// <param name="date">Initial selected date in the time slots panel and day-of-week calendar.</param>
		/// <param name="dialogMode">A value from the DialogMode enumeration indicates the desired viewing mode. It determines which option is initially checked.</param>
		/// <param name="dayView">A dayview instance from main form that is used to retrieve the time slots and appearances. UltraDayView instance whose time slot settings we will render.</param>
		public void ShowMe(Owner owner, DateTime date, frmOwnerTimeSlotSettings.DialogMode dialogMode, UltraDayView dayView)
		{
			this.originalOwner = owner;	

			//Create a copy of currently selected owner in the UltraDayView control.

			// We're going to make our DayView act like another day view, so make sure it doesn't
			// select an owner automatically.
			this.dayView.CalendarInfo.Owners.UnassignedOwner.Visible = false;
			// Owners are cleared before the copy is added under the original's key. This makes the
			// copy the only owner here and avoids a key clash on a second ShowMe.
			this.dayView.CalendarInfo.Owners.Clear();

			// All editing happens on this copy. The original owner changes only when the user
			// confirms on closing.
			this._owner = CreateOwner(owner, this.dayView.CalendarInfo, this.dayView.CalendarLook);

			this.InitializeUI(date, dialogMode, dayView);

			this.ShowDialog();
		} 

		#endregion ShowMe 

		#endregion Public

		#region Private

		#region InitializeUI

		/// <summary>
		/// Initializes the form, panels, and a local dayview instance based on arguments.
		/// </summary>
		/// <param name="initialDate">The selected date to initialize the UI with.</param>
		/// <param name="dialogMode">The current dialog mode this form is showing (Working Hours only or Working Hours + Appearances).</param>
		/// <param name="dayView">The main form's dayview whose settings are used to initialize the local dayview.</param>
		private void InitializeUI(DateTime initialDate, frmOwnerTimeSlotSettings.DialogMode dialogMode, UltraDayView dayView)
		{
			// Set the form's text to contain the owner name used to edit date settings.
			this.Text = string.IsNullOrEmpty( this._owner.Name )
				? this._owner.Key
				: this._owner.Name;

			// Populate the day of week strings.
			this.lstDaysOfWeek.Items.Clear();
			foreach (DayOfWeek day in this._owner.CalendarInfo.DaysOfWeek)
			{
				this.lstDaysOfWeek.Items.Add(day.LongDescriptionResolved);
			}

			// Register day of week change handler.
			EventHandler listBoxHandler = new EventHandler(this.OnListBoxSelectionChanged);
			// Removing the handler before adding it keeps one subscription when InitializeUI runs
			// again for another ShowMe call. Delegates built from the same method and target
			// compare equal.
			this.lstDaysOfWeek.SelectedIndexChanged -= listBoxHandler;
			this.lstDaysOfWeek.SelectedIndexChanged += listBoxHandler;

			// Initialize the date and owner lists.
			this.PopulateRecurringDateSettingsListBox(null);
			this.lstRecurrences.SelectedIndexChanged -= listBoxHandler;
			this.lstRecurrences.SelectedIndexChanged += listBoxHandler;

			// Pick the first item by default.
			if (this.lstRecurrences.Items.Count > 0)
				this.lstRecurrences.SelectedIndex = 0;

			// Initialize the dates calendar.
			this.mvmDates.CalendarLook.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007;
			this.mvmDates.CalendarInfo.SelectTypeDay = SelectType.Single;
			this.mvmDates.CalendarInfo.AfterSelectedDateRangeChange -= new EventHandler(this.OnSelectedDateChanged);
			this.mvmDates.CalendarInfo.AfterSelectedDateRangeChange += new EventHandler(this.OnSelectedDateChanged);

			this.mvmDates.MouseDoubleClick -= mvmDates_MouseDoubleClick;
			this.mvmDates.MouseDoubleClick += mvmDates_MouseDoubleClick;

			this.InitializeDateSettingsCalendar();

			// Initialize command buttons.
			EventHandler buttonHandler = new EventHandler(this.OnButtonClick);
			this.cmdAdd.Click -= buttonHandler;
			this.cmdAdd.Click += buttonHandler;
			this.cmdRemove.Click -= buttonHandler;
			this.cmdRemove.Click += buttonHandler;
			this.cmdClear.Click -= buttonHandler;
			this.cmdClear.Click += buttonHandler;	
	
			this.cmdAddRecurrence.Click -= buttonHandler;
			this.cmdAddRecurrence.Click += buttonHandler;
			this.cmdRemoveRecurrence.Click -= buttonHandler;
			this.cmdRemoveRecurrence.Click += buttonHandler;
			this.cmdClearRecurrences.Click -= buttonHandler;
			this.cmdClearRecurrences.Click += buttonHandler;

			this.DisableButtons();

			// Register the radio button handler.
			EventHandler radioButtonHandler = new EventHandler(this.OnRadioButtonCheckChanged);
			this.optTimeRangeAppearances.CheckedChanged -= radioButtonHandler;
			this.optTimeRangeAppearances.CheckedChanged += radioButtonHandler;
			this.optWorkingHours.CheckedChanged -= radioButtonHandler;
			this.optWorkingHours.CheckedChanged += radioButtonHandler;

			// Initialize the local time slots picker.
			this.dayView.CalendarLook.ViewStyle = dayView.CalendarLook.ViewStyle;			
			this.dayView.GroupingStyle = DayViewGroupingStyle.OwnerWithinDate;
			this.dayView.ActiveOwner = this._owner;
			this.dayView.PreferredInViewColumnCount = 1;
			this.dayView.CurrentTimeIndicatorVisible = DefaultableBoolean.False;
			this.dayView.ColumnScrolling = DayViewColumnScrolling.ViewDate;

			// Select the initial date.
			SelectDate(this.dayView, initialDate);

			// The day view is serving as a sort of property grid to show us time slot s
			// using rectangles. We don't want to display a "Click to Add" indicator.
			this.dayView.ShowClickToAddIndicator = DefaultableBoolean.False;

			// Register for post-activation events.
			this.dayView.AfterTimeSlotSelectionChanged -= new AfterTimeSlotSelectionChangedEventHandler(this.dayView_AfterTimeSlotSelectionChanged);
			this.dayView.AfterTimeSlotSelectionChanged += new AfterTimeSlotSelectionChangedEventHandler(this.dayView_AfterTimeSlotSelectionChanged);

			this.dayView.CalendarLook.DayHeaderAppearance.TextHAlign = HAlign.Center;
			this.dayView.DayTextFormat = "dddd";

			// Display a context menu to configure the time slot interval.
			this.dayView.ContextMenu = CreateTimeSlotIntervalContextMenu(this.dayView, new EventHandler(this.OnMenuItemClick));

			// The time slot interval is readonly on these panels--so must assign it before assigning time slots.
			this.dayView.TimeSlotInterval = dayView.TimeSlotInterval;

			lblSelectedTimeRange.Text = Properties.Resources.SelectTimeslots;

			// Match the time slot descriptor appearance to the owner's colors in the main form.
			Outlook2007ColorScheme outlookColors = originalOwner.GetResolvedOutlook2007ColorScheme(this.dayView.CalendarLook);
			AppearanceBase appearance = this.dayView.TimeSlotDescriptorAppearance;
			appearance.ForeColor = outlookColors.OwnerForeColor;
			appearance.BorderColor = outlookColors.OwnerForeColor;
			appearance.BackColor = outlookColors.HeaderBackColor;
			appearance.BackColor2 = outlookColors.HeaderBackColor2;
			appearance.BackGradientStyle = GradientStyle.Horizontal;

			// Choose a mode based on what we're being passed
			this.tabDateMode.SelectedIndexChanged -= new EventHandler(this.OnSelectedTabChanged);
			this.tabDateMode.SelectedIndexChanged += new EventHandler(this.OnSelectedTabChanged);
			// Setting index 0 raises OnSelectedTabChanged only if another tab was selected, so the
			// current settings are assigned explicitly below as well.
			this.tabDateMode.SelectedIndex = 0;

			this.CurrentSettings = _owner.DayOfWeekSettings[initialDate.DayOfWeek];

			switch (dialogMode)
			{
				case DialogMode.WorkingHours:
					// Default to 'Working hours' if 'WorkingHours' mode.
					this.optWorkingHours.Checked = true;
					break;

				case DialogMode.TimeRangeAppearances:
					// Default to 'Time range appearances' mode.
					this.optTimeRangeAppearances.Checked = true;
					break;
			}

			// Relies on lstDaysOfWeek being filled in System.DayOfWeek order, so the enum value is
			// also the item index.
			this.lstDaysOfWeek.SelectedItems.Add(this.lstDaysOfWeek.Items[(int)initialDate.DayOfWeek]);

			this.SelectVisibleDay();

			// Register a click handler for the toolbar to save and insert date settings.
			this.toolbarsManager.ToolClick -= new ToolClickEventHandler(this.OnToolClick);
			this.toolbarsManager.ToolClick += new ToolClickEventHandler(this.OnToolClick);

			// Register for events that tell us property value have changed on the owner.
			this._owner.SubObjectPropChanged += new SubObjectPropChangeEventHandler(this.OnOwnerSubObjectPropChanged);

			// Create a tooltip.
			this.toolTip = new System.Windows.Forms.ToolTip(components);
			this.toolTip.SetToolTip(this.mvmDates, Properties.Resources.Tooltips_MvmDates);
			this.toolTip.SetToolTip(this.dayView, Properties.Resources.Tooltips_DayView);
			this.toolTip.SetToolTip(this.cmdAdd, Properties.Resources.Tooltips_CmdAdd);
			this.toolTip.SetToolTip(this.cmdRemove, Properties.Resources.Tooltips_CmdRemove);
			this.toolTip.SetToolTip(this.cmdClear, Properties.Resources.Tooltips_CmdClear);
			this.toolTip.SetToolTip(this.cmdAddRecurrence, Properties.Resources.Tooltips_CmdAddRecurrence);
			this.toolTip.SetToolTip(this.cmdRemoveRecurrence, Properties.Resources.Tooltips_CmdRemoveRecurrence);
			this.toolTip.SetToolTip(this.cmdClearRecurrences, Properties.Resources.Tooltips_CmdClearRecurrences);
			this.toolTip.SetToolTip(this.optWorkingHours, Properties.Resources.Tooltips_OptWorkingHours);
			this.toolTip.SetToolTip(this.optTimeRangeAppearances, Properties.Resources.Tooltips_OptTimeRangeAppearances);
			this.toolTip.SetToolTip(this.lstDaysOfWeek, Properties.Resources.Tooltips_LstDaysOfWeek);
		} 
		#endregion InitializeUI

		#region SelectDate

		/// <summary>
		/// Helper method that deselects the currently selected dates in the control and adds the new date to be selected in its place.
		/// </summary>
		/// <param name="control">An instance of UltraScheduleControlBase whose view date we are stting.</param>
		/// <param name="date">The new date to be set as the control's view date.</param>
		private void SelectDate(UltraScheduleControlBase control, DateTime date)
		{
			try
			{
				// EndUpdate sits in finally so an exception while changing the selection cannot
				// leave the control suspended.
				control.BeginUpdate();
				SelectedDateRangeCollection selectedDates = control.CalendarInfo.SelectedDateRanges;
				// The previous selection is cleared so exactly one date, the new one, remains
				// selected.
				selectedDates.Clear();
				selectedDates.Add(date);
			}
			finally
			{
				control.EndUpdate();
			} 
		}
		#endregion SelectDate

		#region InitializeDateSettingsCalendar

		/// <summary>
		/// Initializes dates in the Dates settings view.
		/// </summary>
		/// <remarks>
		/// Resets any previously set date look, creates one if one doesn't exist and sets the DateSettingsAppearances.BackColor property.
		/// </remarks>
		private void InitializeDateSettingsCalendar()
		{
			OwnerDateSettingsCollection dateSettings = this._owner.DateSettings;
			UltraCalendarLook calendarLook = this.mvmDates.CalendarLook;

			// Reset any previously set look for dates. 
			// Since we are working on a 'Copy' of the owner, the look can not be SHARED with another calendar.
			calendarLook.ResetDateLooks(LookObjects.DayAppearance);

			if (this.dateSettingsAppearance == null)
				this.dateSettingsAppearance = new Infragistics.Win.Appearance();

			// Set backcolor per specifications.
			this.dateSettingsAppearance.BackColor = dateSettingsColor;

			foreach (OwnerDateSettings item in dateSettings)
				calendarLook.GetDayLook(item.Date, true).Appearance = this.dateSettingsAppearance;
		}

		#endregion InitializeDateSettingsCalendar

		#region PopulateRecurringDateSettingsListBox

		/// <summary>
		/// Helper method that adds all owner recurrences to the recurrence listbox and optionally sets one as selected.
		/// </summary>
		/// <param name="itemToSelect">If not null, sets the value to the new item in the listbox.</param>
		private void PopulateRecurringDateSettingsListBox(OwnerRecurringDateSettings itemToSelect)
		{
			this.lstRecurrences.Items.Clear();

			int indexOfItemToSelect = -1;

			// Loop through all recurrences.
			foreach(OwnerRecurringDateSettings item in this._owner.RecurringDateSettings)
			{
				this.lstRecurrences.Items.Add(item);

				// This is in case we are adding an item, or the list got repopulated,
				// We need to keep track of the new index so that the list won't select different items.
				if(indexOfItemToSelect == -1 && item == itemToSelect)
					indexOfItemToSelect = this.lstRecurrences.Items.Count-1;
			}

			// Reselecting by index keeps the same settings selected after the list is rebuilt,
			// instead of whatever now sits at the old position.
			if(indexOfItemToSelect >= 0)
				this.lstRecurrences.SelectedIndex = indexOfItemToSelect;
		}

		#endregion PopulateRecurringDateSettingsListBox

		#region UpdatePropertyView

		/// <summary>
		/// Helper method that updates the Wrapper and subclass property views depending on whether the conditions are met.
		/// </summary>
		private void UpdatePropertyView()
		{
			TimeRange range = GetFirstIntersectingTimeRange(this.dayView);
			// Add is allowed only while no whole day is selected in the day view. SelectVisibleDay
			// selects one, so Add stays off until the user picks time slots instead.
			bool canAddRange = (this.dayView.SelectedVisibleDays.Count == 0) && this._currentSettings != null;

			this.cmdAdd.Enabled = canAddRange;
			this.cmdRemove.Enabled = range != null;
			this.cmdClear.Enabled = this.ShouldEnableClearButton;

			string mode = string.Empty;
			DateMode dayMode = this.CurrentDateMode;

			if (range != null && this.optTimeRangeAppearances.Checked)
			{
				mode = string.Format(Properties.Resources.AppearanceFor, range.ToString());
			}

			string ownerName = GetOwnerName(_owner);

			mode = string.Format(Properties.Resources.DateSettingsFor, ownerName);
			switch (dayMode)
			{
				case DateMode.DayOfWeek: // Update mode if day of week selection mode.
					if(this.lstDaysOfWeek.SelectedItem != null)
					{
						System.DayOfWeek day = (System.DayOfWeek)this.lstDaysOfWeek.SelectedIndex;

						mode = string.Format(Properties.Resources.SettingsForAll, day, ownerName);
					}

					break;

				case DateMode.Date: // Update mode if date selection mode.
					OwnerDateSettings dateSettings = _currentSettings as OwnerDateSettings;
					if (dateSettings != null)
					{
						DateTime date = dateSettings.Date;
						mode = string.Format(Properties.Resources.SettingsFor, date.ToShortDateString(), ownerName);
					}
					else
					{
						this.DisableButtons(); // Disable buttons if we don't have a date.
					}
					break;

				case DateMode.Recurring: // Update mode if recurring date selection mode.
					
					if(_currentSettings is OwnerRecurringDateSettings)
					{
						mode = string.Format(Properties.Resources.RecurringDateSettings, ownerName);
					}
					else
					{
						this.DisableButtons(); // Disable buttons if we don't have valid recurrence settings.
					}

					this.cmdAddRecurrence.Enabled = true; // Always enable the add recurrence button since the recurrence is created by default.
					this.cmdClearRecurrences.Enabled = this.lstRecurrences.Items.Count > 0;
					this.cmdRemoveRecurrence.Enabled = this.lstRecurrences.SelectedItem != null;

					break;
			}

			// Update the CurrentTimeRangeAppearance if the optTimeRangeAppearances is checked.
			if (this.optTimeRangeAppearances.Checked)
			{
 				// A non-null range implies the appearance collection was reachable, so
 				// _currentSettings is not null here.
 				this.CurrentTimeRangeAppearance = range != null ? _currentSettings.TimeRangeAppearances[range] : null;
			}
				// If the radio button indicates the mode is working hours, update the WorkingHourAppearances.
			else if (this.optWorkingHours.Checked)
			{
				this.SetWorkingHourAppearances();
			}

			grpProps.Text = mode;
			pgProps.Refresh();
		}

		#endregion UpdatePropertyView

		#region DisableButtons

		/// <summary>
		/// Disable all calendar and recurrence buttons.
		/// </summary>
		private void DisableButtons()
		{
			this.cmdAdd.Enabled = false;
			this.cmdRemove.Enabled = false;
			this.cmdClear.Enabled = false;

			this.cmdAddRecurrence.Enabled = false;
			this.cmdRemoveRecurrence.Enabled = false;
			this.cmdClearRecurrences.Enabled = false;
		} 

		#endregion DisableButtons

		#region GetFirstIntersectingTimeRange

		/// <summary>
		/// Iterates through all date ranges and returns the first one which intersects with the currently selected day view's time slots.
		/// </summary>
		/// <param name="dayView">The DayView instance to use to get SelectedTimeRange property.</param>
		/// <returns>The first TimeRange that intersects with the current SelectedTimeRange or null if none found.</returns>
		/// <remarks>
		/// We need to get the collection depending on the Time Range / Working Hour settings, otherwise we cannot access the proper collection,
		/// because 'WorkingHours' and 'TimeRangeAppearance' use different collection types.
		/// </remarks>
		private TimeRange GetFirstIntersectingTimeRange(UltraDayView dayView)
		{
			TimeRange range = this.SelectedTimeRange;

			if (range == null)
				return null;

			List<TimeRange> availableRanges = new List<TimeRange>();

			if (this.optWorkingHours.Checked)
			{
				TimeRangesCollection workingHours = this.WorkingHours;
				if (workingHours != null)
				{
					foreach (TimeRange workingHourRange in workingHours)
					{
						availableRanges.Add(workingHourRange);
					}
				}
			}
			else if (this.optTimeRangeAppearances.Checked)
			{
				TimeRangeAppearancesCollection timeRangeAppearances = this.TimeRangeAppearances;
				if (timeRangeAppearances != null)
				{
					foreach (TimeRangeAppearance timeRangeAppearance in timeRangeAppearances)
					{
						availableRanges.Add(timeRangeAppearance.TimeRange);
					}
				}
			}

			foreach (TimeRange availableRange in availableRanges)
			{
				// Each stored range is shortened by one second before the test because
				// DoTimeRangesIntersect counts touching endpoints as overlap. For example, a
				// stored 9:00–10:00 range and a selected 10:00–10:30 range would count as
				// overlapping without the adjustment; with it, 9:59:59 < 10:00 and they do not.
				if (DoTimeRangesIntersect(new TimeRange(availableRange.StartTime, availableRange.EndTime.Subtract(TimeSpan.FromSeconds(1))), range))
				{
					return availableRange;
				}
			}

			return null;
		}
		
		#endregion GetFirstIntersectingTimeRange

		#region AddRemoveTimeRange

		/// <summary>
		/// Modifies the current owner being edited by adding or removing the currently selected TimeRange from the currently selected collection type.
		/// </summary>
		/// <param name="timeRange">The time range to add or remove from the owner.</param>
		/// <param name="add">True to add the range, false to remove it.</param>
		/// <returns>The added time range or time range appearance, otherwise null.</returns>
		/// <remarks>
		/// Since we have two different collections and the Time Range / Working Hour use an abstract type, we
		/// need to cast our usage of the collection so that we can access its members as applicable.
		/// </remarks>
		private object AddRemoveTimeRange(TimeRange timeRange, bool add)
		{
			// The value to return depending on whether the range was added to a collection of TimeRanges or TimeRangeAppearances.
			object retValue = null;

			// Any exception from the collections is swallowed and reported as null. A null result
			// therefore means nothing was added.
			try
			{
				// Handle when the radio options are for working hours.
				if (this.optWorkingHours.Checked)
				{
					TimeRangesCollection workingHours = this.WorkingHours;
					if (add)
					{
						workingHours.Add(timeRange);
						retValue = timeRange;
					}
					else
						workingHours.Remove(timeRange);
				}
				else if (this.optTimeRangeAppearances.Checked) // Handle when the radio options are for time range appearances.
				{
					TimeRangeAppearancesCollection timeRangeAppearances = this.TimeRangeAppearances;
					if (add)
						retValue = timeRangeAppearances.Add(timeRange, new Infragistics.Win.Appearance());
					else
						timeRangeAppearances.Remove(timeRange);
				}
			}
			catch
			{
				return null;
			}

			return retValue;
		}

		#endregion AddRemoveTimeRange

		#region DoTimeRangesIntersect

		/// <summary>
		/// Determines whether two time ranges intersect.
		/// </summary>
		/// <param name="timeRange1">A TimeRange instance to determine if it intersects.</param>
		/// <param name="timeRange2">Another TimeRange instance to determine if it intersects.</param>
		/// <returns>True if one TimeRange intersects the other, otherwise false.</returns>
		internal static bool DoTimeRangesIntersect(TimeRange timeRange1, TimeRange timeRange2)
		{
			TimeSpan start1 = timeRange1.StartTime;
			TimeSpan end1 = timeRange1.EndTime;
			TimeSpan start2 = timeRange2.StartTime;
			TimeSpan end2 = timeRange2.EndTime;

			// Both bounds are inclusive, so ranges that share only an endpoint count as
			// intersecting. Callers that want half-open ranges must trim an end first.
			if (end1 < start2 || start1 > end2)
				return false;

			return true;
		} 

		#endregion DoTimeRangesIntersect

		#region CreateTimeSlotIntervalContextMenu

		/// <summary>
		/// Creates a popup menu to display the available TimeSlotIntervals.
		/// </summary>
		/// <param name="dayView">The DayView instance whose TimeSlotInterval property we will verify checking a menu item
		/// in the created ContextMenu.</param>
		/// <param name="menuItemClickHandler">The event handler invoked when a menu item is clicked.</param>
		/// <returns>The created context menu.</returns>
		public static ContextMenu CreateTimeSlotIntervalContextMenu(UltraDayView dayView, EventHandler menuItemClickHandler)
		{
			ContextMenu menu = new ContextMenu();

			// Create a menu item for every possible TimeSlotInterval.
			foreach (object enumeratedValue in Enum.GetValues(typeof(TimeSlotInterval)))
			{
				MenuItem menuItem = new MenuItem(enumeratedValue.ToString(), menuItemClickHandler);
				menuItem.Tag = enumeratedValue;

				// The current interval is pre-checked, so the menu opens showing the active
				// setting.
				if ((TimeSlotInterval)enumeratedValue == dayView.TimeSlotInterval)
					menuItem.Checked = true;

				menu.MenuItems.Add(menuItem);
			}

			return menu;
		}

		#endregion CreateTimeSlotIntervalContextMenu

		#region OnDayOfWeekChanged

		/// <summary>
		/// Responds to a change in the selected date, so that we can dynamically update the local day view to show the new date.
		/// </summary>
		/// <param name="dayOfWeek">The new selected day of week.</param>
		/// <remarks>
		/// For efficiency sake modify what is necessary in the dayview to handle presentation of new date settings as selected.
		/// </remarks>
		private void OnDayOfWeekChanged(System.DayOfWeek dayOfWeek)
		{
			this.CurrentSettings = this._owner.DayOfWeekSettings[dayOfWeek];

			// Initialize the time slots picker to display a fixed day that falls on the selected day of week.
			DateTime defaultDate = new DateTime(1969, 07, 20);
			// Subtracting the reference date's DayOfWeek value moves it back to the Sunday of its
			// week. Adding the target's value then lands on the wanted weekday. For example,
			// Wednesday (3) becomes that Sunday plus 3 days. Any fixed date works because only the
			// weekday is shown.
			int toSubtract = (int)defaultDate.DayOfWeek;
			defaultDate = defaultDate.Subtract(TimeSpan.FromDays(toSubtract));
			defaultDate = defaultDate.Add(TimeSpan.FromDays((int)dayOfWeek));

			SelectDate(this.dayView, defaultDate);

			this.pgProps.SelectedObject = OwnerTimeSlotSettingsPropertyGridWrapper.CreateInstance(this._currentSettings);

			// Day view selection.
			this.SelectVisibleDay();
			
			// Update property view.
			this.UpdatePropertyView();
		}

		#endregion OnDayOfWeekChanged

		#region OnDateChanged

		/// <summary>
		/// Handles the date change event for the time slot settings.
		/// </summary>
		/// <param name="date">Date to select for editing.</param>
		/// <param name="dateSettings">The date settings for the date to edit, or null if no settings have been created for the specified date.</param>
		/// <remarks>
		/// For efficiency sake modify what is necessary in the dayview to handle presentation of new date settings as selected.
		/// </remarks>
		private void OnDateChanged(DateTime date, OwnerDateSettings dateSettings)
		{
			this.CurrentSettings = dateSettings;

			// So we can update the right calendar date.
			SelectDate(this.dayView, date);

			this.pgProps.SelectedObject = OwnerTimeSlotSettingsPropertyGridWrapper.CreateInstance(this._currentSettings);

			// Update calendar dates appearance.
			if (dateSettings != null)
				this.mvmDates.CalendarLook.GetDayLook(date, true).Appearance = this.dateSettingsAppearance;

			// Update day view selection.
			this.SelectVisibleDay();

			// Update the property view.
			this.UpdatePropertyView();
		}

		#endregion OnDateChanged

		#region OnRecurrenceChanged

		/// <summary>
		/// Handles the recurrence change event for the time slot settings.
		/// </summary>
		/// <param name="recurringDateSettings">The recurring date settings to edit, or null if no settings have been created.</param>
		/// <remarks>
		/// For efficiency sake modify what is necessary in the dayview to handle presentation of new date settings as selected.
		/// </remarks>
		private void OnRecurrenceChanged(OwnerRecurringDateSettings recurringDateSettings)
		{
			this.CurrentSettings = recurringDateSettings;

			// If the new recurring date settings is not null...
			if(recurringDateSettings != null)
			{
				// Get the next occurrence for it based on its range
				DateTime? dateOfNextOccurrence = recurringDateSettings.Recurrence.GetDateOfNextOccurrence(recurringDateSettings.Recurrence.RangeStartDate);
				
				// If we got one, update the date in the day view.
				if(dateOfNextOccurrence.HasValue)
					SelectDate(this.dayView, dateOfNextOccurrence.Value);

				// If the current property grid object is the same as the selected owner recurring date setting, then return out of the
				// method. This is so we don't keep recreating it when the dates change in the recurrence.
				OwnerRecurringDateSettingsPropertyGridWrapper currentGridObject = this.pgProps.SelectedObject as OwnerRecurringDateSettingsPropertyGridWrapper;
				// Returning here also skips SelectVisibleDay and UpdatePropertyView. This is what
				// stops the list repopulation in OnOwnerSubObjectPropChanged from rebuilding the
				// grid the user is editing.
				if(currentGridObject != null && currentGridObject.Recurrence == recurringDateSettings.Recurrence)
					return;
			}

			this.pgProps.SelectedObject = OwnerTimeSlotSettingsPropertyGridWrapper.CreateInstance(this._currentSettings);

			// Update day view selection.
			this.SelectVisibleDay();

			// Update the property view.
			this.UpdatePropertyView();
		}

		#endregion OnRecurrenceChanged

		#region SelectVisibleDay

		/// <summary>
		/// Forces the dayview to always have the first day as selected item in the display.
		/// </summary>
		private void SelectVisibleDay()
		{
			((ISelectionManager)this.dayView).SelectItem(this.dayView.VisibleDays[0], false);
			this.lblSelectedTimeRange.Text = Properties.Resources.SelectTimeslots;
		}

		#endregion SelectVisibleDay

		#region SetWorkingHourAppearances

		/// <summary>
		/// Sets the property view to show working hour settings instead of time range appearances.
		/// </summary>
		private void SetWorkingHourAppearances()
		{
			WorkingHourAppearancePropertyGridWrapper wrapper = new WorkingHourAppearancePropertyGridWrapper(this._owner);
			this.pgAppearances.SelectedObject = wrapper;
			// The wrapper is always created here, so the caption comes from the wrapper.
			this.grpAppearances.Text = wrapper != null ? wrapper.ToString() : Properties.Resources.Appearances;
		} 

		#endregion SetWorkingHourAppearances

		#region GetOwnerName

		/// <summary>
		/// Helper method that will look up and return the owners name or key based on emptyness of the name property.
		/// </summary>
		/// <param name="owner">The owner instance whos Name property is to be retrieved.</param>
		/// <returns>A string instance containing the Owner name or key.</returns>
		internal static string GetOwnerName(Owner owner)
		{
			if (owner == null)
				return string.Empty;

			// An empty or null name falls back to the owner's key.
			return string.IsNullOrEmpty(owner.Name) ? owner.Key : owner.Name;
		} 

		#endregion GetOwnerName

		#region CreateOwner

		/// <summary>
		/// Creates a new owner instance based on a given source owner and calendar info object.
		/// </summary>
		/// <param name="owner">Where to copy TimeSlotSettings and Outlook2007ColorScheme from.</param>
		/// <param name="calendarInfo">A CalendarInfo instance that will be used as the converted owners CalendarInfo.</param>
		/// <param name="calendarLook">The calendar look used to resolve the owner's Outlook2007ColorScheme.</param>
		/// <returns>A new OwnerInstance with values based on the source owner.</returns>
		private static Owner CreateOwner(Owner owner, UltraCalendarInfo calendarInfo, UltraCalendarLook calendarLook)
		{
			// Create an owner having the same key in the specified calendar info owners collection.
			Owner copy = calendarInfo.Owners.Add(owner.Key);

			// Copy all the settings needed for the operation of this sample.
			copy.Name = owner.Name;
			CopyTimeSlotSettings(owner, copy);

			// Resolve the outlook 2007 colors off the look instance
			Outlook2007ColorScheme xO2K7CS = owner.GetResolvedOutlook2007ColorScheme( calendarLook );

			// The scheme is resolved against the main form's look. The copy then shows the same
			// colors even though it belongs to a different calendar info.
			copy.Outlook2007ColorScheme = xO2K7CS;

			// Return the clone.
			return copy;
		} 
		#endregion CreateOwner

		#region CopyTimeSlotSettings

		/// <summary>
		/// Performs the main work in cloning the specified owner's date settings.
		/// </summary>
		/// <param name="source">The owner to copy Appearance settings from into the specified target.</param>
		/// <param name="target">The owner to copy ALL appearance settings from the source into.</param>
		private static void CopyTimeSlotSettings(Owner source, Owner target)
		{
			// Appearances with nothing set to serialize are not copied, so the target keeps its
			// own values for those.
			if (source.HasWorkingHourTimeSlotAppearance && source.WorkingHourTimeSlotAppearance.ShouldSerialize())
				target.WorkingHourTimeSlotAppearance = source.WorkingHourTimeSlotAppearance;

			if (source.HasNonWorkingHourTimeSlotAppearance && source.NonWorkingHourTimeSlotAppearance.ShouldSerialize())
				target.NonWorkingHourTimeSlotAppearance = source.NonWorkingHourTimeSlotAppearance;

			// Date settings are moved through a save/load round trip into the target owner rather
			// than assigned. The target ends up with its own settings objects.
			using (MemoryStream memStream = new MemoryStream())
			{
				// Save date settings and look back out into the target, without altering the original appearance
				// used by the UltraDayView.
				source.SaveDateSettings(memStream);
				// The stream must be rewound after saving. Otherwise LoadDateSettings starts
				// reading at the end of the data just written.
				memStream.Position = 0;
				target.LoadDateSettings(memStream);
			}
		}

		#endregion CopyTimeSlotSettings

		#region Events

		#region OnButtonClick

		/// <summary>
		/// Event handler for time slot settings panel command buttons.
		/// </summary>
		/// <param name="sender">The object instance sending the event.</param>
		/// <param name="e">The event args.</param>
		/// <remarks>
		/// Adds, removes or clears from the appropriate collection based on the sender instance referenced.
		/// In cases where a collection is being updated, the UI and data is updated accordingly.
		/// </remarks>
		private void OnButtonClick(object sender, EventArgs e)
		{
			string modeLabel = this.optWorkingHours.Checked ? this.optWorkingHours.Text : this.optTimeRangeAppearances.Text;
			TimeRange range = this.SelectedTimeRange;
			bool handled = false;

			// Holds a collection of strings joined by on newline and outputted to the message box.
			StringBuilder builder = new StringBuilder();

			// Determine which mode we are in by checking if we are interacting with working hour settings.
			bool isWorkingHoursMode = this.optWorkingHours.Checked;

			// Keeps track of any object being added to a collection to possbily be used later for UI updates of the object.
			object addedObjectFromCollection = null;

			// Process new time range with selection per user input..
			if (sender == this.cmdAdd || sender == this.cmdRemove)
			{
				// Try to grab the first intersecting time range from the current selection from our custom DayView.
				TimeRange intersectingTimeRange = GetFirstIntersectingTimeRange(this.dayView);

				// Determine if we are adding a new time range...
				bool isAdditionMode = sender == this.cmdAdd;

				// Keeps track whether we can continue to add or remove from the collection.
				bool continueEdit = true;

				// In the case we are in addition mode, ask the user if it should continue when there are no working hours or an intersecting range is found.
				if (isAdditionMode)
				{
					builder.Remove(0, builder.Length);

					// If we are in working hour mode, and there are no current working hours, ask the user to verify they wish to continue entering a range.
					if (this.optWorkingHours.Checked && ((TimeSlotSettings)this._currentSettings).WorkingHours.Count == 0)
					{
						continueEdit = MessageBox.Show(Properties.Resources.Error_WorkingHoursDefined,
							this.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes;
					}
					else if (intersectingTimeRange != null)
					{
						builder.AppendLine(string.Format(Properties.Resources.Error_IntersectingEntry_1, intersectingTimeRange.ToString(true)));

						if (isWorkingHoursMode)
							builder.AppendLine(string.Format(Properties.Resources.Error_IntersectingEntry_2, range.ToString(true)));
						else
							builder.AppendLine(string.Format(Properties.Resources.Error_IntersectingEntry_3, range.ToString(true)));

						builder.AppendLine(Properties.Resources.Error_IntersectingEntry_4);

						// The assembled text is used again as a format string, so any {0} in the
						// resource lines receives the intersecting range.
						continueEdit = MessageBox.Show(string.Format(builder.ToString(), intersectingTimeRange), this.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes;
					}

					// If continue edit is true, perform the edit and set the UI to signal the edit.
					if (continueEdit)
					{
						// Adds the selected slots as they are, even after the user accepts an
						// overlap with an existing range.
						addedObjectFromCollection = this.AddRemoveTimeRange(range.Clone(), true);

						if(this.optTimeRangeAppearances.Checked)
						{
							TimeRangeAppearance timeRangeAppearance = addedObjectFromCollection as TimeRangeAppearance;
							if (timeRangeAppearance != null)
								timeRangeAppearance.Appearance.BackColor = this.timeRangeDefaultColor;
							this.CurrentTimeRangeAppearance = timeRangeAppearance;
						}
							// If the radio button indicates the mode is working hours, update the WorkingHourAppearances.
						else if (this.optWorkingHours.Checked)
						{
							this.SetWorkingHourAppearances();
						}

						handled = true;
					}
				}
				else
				{
					// In removal mode, if the an intersecting time range exists, ask the user to delete it.
					if (intersectingTimeRange != null)
					{
						if (MessageBox.Show(string.Format(Properties.Resources.Error_RemoveEntry, modeLabel, intersectingTimeRange.ToString(true)),
							this.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
						{
							// Removes the stored range that overlaps the selection, not the
							// selection itself. A partial selection therefore deletes the whole
							// stored range.
							this.AddRemoveTimeRange(intersectingTimeRange, false);

							if (this.optTimeRangeAppearances.Checked)
							{
								this.CurrentTimeRangeAppearance = null;
							}
							else if (this.optWorkingHours.Checked)
							{
								SetWorkingHourAppearances();
							}

							handled = true;
						}
					}
				}
			}
			else if (sender == this.cmdClear) // Clearing a date setting collection.
			{
				if (MessageBox.Show(string.Format(Properties.Resources.Error_RemoveAll, modeLabel), this.Text,
					MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
				{
					if (this.optTimeRangeAppearances.Checked)
					{
						this.CurrentTimeRangeAppearance = null;
						TimeRangeAppearancesCollection timeRangeAppearances = this.TimeRangeAppearances;
						if (timeRangeAppearances != null)
							timeRangeAppearances.Clear();
					}
					else if (this.optWorkingHours.Checked)
					{
						TimeRangesCollection workingHours = this.WorkingHours;
						if (workingHours != null)
							workingHours.Clear();
					}

					handled = true;
				}
			}
			else if (sender == this.cmdAddRecurrence || sender == this.cmdRemoveRecurrence) // Adding or removing a recurrence
			{
				// If we are adding...
				if(sender == this.cmdAddRecurrence)
				{
					// Create a new recurrence (for this year)
					DateRecurrence recurrence = new DateRecurrence(new DateTime(DateTime.Today.Year, 1, 1));
					recurrence.RangeEndDate = new DateTime(DateTime.Today.Year, 12, 31);
					recurrence.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Monday;

					// Add it to the collection
					OwnerRecurringDateSettings settings = this._owner.RecurringDateSettings.Add(recurrence);
					
					// Add it to the recurring date settings listbox and select it.
					this.lstRecurrences.SelectedIndex = this.lstRecurrences.Items.Add(settings);
					
					// Update the calendar so it shows the recurrence.
					OnRecurrenceChanged(settings);
				}
				else
				{
					// If there's a selected recurrence...
					if(this.lstRecurrences.SelectedIndex >= 0)
					{
						// Get it first, then prompt the user to see if they want to remove it.
						OwnerRecurringDateSettings settings = this.lstRecurrences.SelectedItem as OwnerRecurringDateSettings;

						if(MessageBox.Show(string.Format(Properties.Resources.Error_Remove, settings), this.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
						{
							// Remove the settings if the user says yes, then update the listbox and calendar.
							this._owner.RecurringDateSettings.Remove(settings);
							this.lstRecurrences.Items.RemoveAt(this.lstRecurrences.SelectedIndex);
							OnRecurrenceChanged(null);
						}
					}
				}
			}
			else if (sender == this.cmdClearRecurrences) // Clearing all recurrence settings.
			{
				if (MessageBox.Show(Properties.Resources.Error_RemoveAllDateSettings, this.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
				{
					this._owner.RecurringDateSettings.Clear();
					this.lstRecurrences.Items.Clear();
				}
			}

			// If an edit occurred, update appropriate UI
			if (handled)
			{
				SelectVisibleDay(); // Dayview selection.
				UpdatePropertyView(); // Property view.

				// If we added a time range appearance, then display it in the property grid.
				if(addedObjectFromCollection is TimeRangeAppearance)
				{
					this.CurrentTimeRangeAppearance = addedObjectFromCollection as TimeRangeAppearance;
				}
			}
		} 

		#endregion OnButtonClick

		#region OnRadioButtonCheckChanged

		/// <summary>
		/// Event handler for radio buttons used to switch editable content between working hours and time range appearances.
		/// </summary>
		/// <param name="sender">The object instance sending the event.</param>
		/// <param name="e">The event args.</param>
		/// <remarks>
		/// Updates the appropriate UI based on the current state of the radio buttons.
		/// </remarks>
		private void OnRadioButtonCheckChanged(object sender, EventArgs e)
		{
			this.SelectVisibleDay(); // Dayview selection.
			this.UpdatePropertyView(); // Property view.
		}

		#endregion OnRadioButtonCheckChanged

		#region OnListBoxSelectionChanged

		/// <summary>
		/// Processes change in selected dates.
		/// </summary>
		/// <param name="sender">The object instance sending the event.</param>
		/// <param name="e">The event args.</param>
		private void OnListBoxSelectionChanged(object sender, EventArgs e)
		{
			ListBox listBox = sender as ListBox;

			// Process change in day of week selection.
			if (sender == this.lstDaysOfWeek && this.lstDaysOfWeek.SelectedIndex >= 0)
			{
				// The list index is used directly as a System.DayOfWeek value. The list must
				// therefore keep that enum's order, with Sunday at index 0. The same holds for the
				// index computed from initialDate.DayOfWeek during initialization.
				System.DayOfWeek dayOfWeek = (System.DayOfWeek)listBox.SelectedIndex;
				this.OnDayOfWeekChanged(dayOfWeek);
			}
				// Process change in recurring settings selection.
			else if (sender == this.lstRecurrences && this.lstRecurrences.SelectedIndex >= 0)
			{
				this.OnRecurrenceChanged(this.lstRecurrences.SelectedItem as OwnerRecurringDateSettings);
			}
		}

		#endregion OnListBoxSelectionChanged

		#region OnSelectedTabChanged

		/// <summary>
		/// Processes change in selected tab.
		/// </summary>
		/// <param name="sender">The object instance sending the event.</param>
		/// <param name="e">The event args.</param>
		private void OnSelectedTabChanged(object sender, EventArgs e)
		{
			string newFormat = string.Empty;

			DateMode currentDateMode = this.CurrentDateMode;
			switch (currentDateMode)
			{
				case DateMode.DayOfWeek:
				case DateMode.Recurring:
					newFormat = "dddd";
					break;
				case DateMode.Date:
					newFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;
					break;
			}

			this.dayView.DayTextFormat = newFormat;

			// Wipe out the current settings and property grids.
			this.CurrentSettings = null;
			this.pgProps.SelectedObject = null;
			this.pgAppearances.SelectedObject = null;
			this.cmdAdd.Enabled = this.cmdRemove.Enabled = this.cmdClear.Enabled = false;

			// Update property view.
			UpdatePropertyView();

			// Select a date for editing the day-of-week settings
			switch (currentDateMode)
			{
				case DateMode.DayOfWeek:
					this.OnDayOfWeekChanged((System.DayOfWeek)this.lstDaysOfWeek.SelectedIndex);
					break;

				case DateMode.Date:
					// Select a date for editing the per-date settings
					if (this.mvmDates.CalendarInfo.SelectedDateRanges.Count == 1)
					{
						DateTime date = this.mvmDates.CalendarInfo.SelectedDateRanges[0].StartDate;
						this.OnDateChanged(date, this._owner.DateSettings[date]);
					}
					else
						this.OnDateChanged(DateTime.Today, null);
					break;
				case DateMode.Recurring:
					this.PopulateRecurringDateSettingsListBox(null);                   
					break;
			}
		}

		#endregion OnSelectedTabChanged	

		#region OnMenuItemClick

		/// <summary>
		/// Responds to user clicks of the context menu used to select the time slot interval.
		/// </summary>
		/// <param name="sender">The object instance sending the event.</param>
		/// <param name="e">The event args.</param>
		private void OnMenuItemClick(object sender, EventArgs e)
		{
			MenuItem menuItem = sender as MenuItem;

			// Fetch the TimeSlotInterval that was associated 
			// with this menu item when it was created.
			TimeSlotInterval sessionInterval =
				(TimeSlotInterval)menuItem.Tag;

			// Update the session based on the menu item that
			// was clicked.
			this.dayView.TimeSlotInterval = sessionInterval;

			// Finally, update the value tick for the menu items--
			// this is the equivalent of inserting the checkmark next to
			// the menu item.
			foreach (MenuItem menuItemSibling in menuItem.Parent.MenuItems)
			{
				menuItemSibling.Checked = menuItemSibling == menuItem;
			}
		} 

		#endregion OnMenuItemClick

		#region OnSelectedDateChanged

		/// <summary>
		/// Process change in the selected date in the monthview calendar.
		/// </summary>
		/// <param name="sender">The object instance sending the event.</param>
		/// <param name="e">The event args.</param>
		/// <remarks>
		/// Update other panels showing selected date details.
		/// </remarks>
		private void OnSelectedDateChanged(object sender, EventArgs e)
		{
			UltraCalendarInfo calendarInfo = sender as UltraCalendarInfo;

			// Set the day view's selected time ranges.
			if (calendarInfo.SelectedDateRanges.Count == 1)
			{
				DateTime date = calendarInfo.SelectedDateRanges[0].StartDate;
				OwnerDateSettings dateSettings = this._owner.DateSettings[date];
				this.OnDateChanged(date, dateSettings);
			}
		} 

		#endregion OnSelectedDateChanged

		#region OnToolClick

		/// <summary>
		/// Handles the load and save toolbar command click events.
		/// </summary>
		/// <param name="sender">The object instance sending the event.</param>
		/// <param name="e">The event args.</param>
		private void OnToolClick(object sender, ToolClickEventArgs e)
		{
			string key = e.Tool.Key;

			// Process save command.
			if (key == "Save")
			{
				string fileName = string.Empty;
				using (SaveFileDialog saveDialog = new SaveFileDialog())
				{
					// Suggested name is "<owner name>_<yyMMddhhmm>.bin".
					saveDialog.FileName = string.Format("{0}_{1}.{2}", GetOwnerName(this._owner), DateTime.Now.ToString("yyMMddhhmm"), SettingsFileExtension);
					saveDialog.DefaultExt = SettingsFileExtension;
					saveDialog.Title = Properties.Resources.SelectFileLocation;
					if (saveDialog.ShowDialog(this) == DialogResult.OK)
						fileName = saveDialog.FileName;
				}

				if (fileName.Length == 0)
					return;

				using (FileStream file = new FileStream(fileName, FileMode.Create, FileAccess.ReadWrite))
				{
					// Save the date settings for the owner to a file.
					file.Position = 0;
					this._owner.SaveDateSettings(file);
					file.Close();
				}
			}
			else if (key == "Load")  // Process load command.
			{
				// Allow user to browse for the date settings file.
				string fileName = string.Empty;
				using (OpenFileDialog openDialog = new OpenFileDialog())
				{
					openDialog.DefaultExt = SettingsFileExtension;
					openDialog.Title = Properties.Resources.SelectFileLocation;
					if (openDialog.ShowDialog(this) == DialogResult.OK)
						fileName = openDialog.FileName;
				}

				if (fileName.Length == 0)
					return;

				using (FileStream file = new FileStream(fileName, FileMode.Open, FileAccess.Read))
				{
					this._owner.LoadDateSettings(file);
					// Settings objects from before the load are dropped. Date mode restarts at
					// today, and the calendar highlights are rebuilt below.
					this.CurrentSettings = null;

					// Update the appropriate date settings display
					if (this.CurrentDateMode == DateMode.DayOfWeek)
					{
						this.OnDayOfWeekChanged((System.DayOfWeek)this.lstDaysOfWeek.SelectedIndex);
					}
					else if (this.CurrentDateMode == DateMode.Date)
					{
						this.OnDateChanged(DateTime.Today, null);
					}
					else if (this.CurrentDateMode == DateMode.Recurring)
					{
						this.PopulateRecurringDateSettingsListBox(null);  
					}

					// Initialize date settings
					this.InitializeDateSettingsCalendar();
				}
			}
			else if (key == "Exit") // Exit command.
			{
				this.Close();
			}
		} 
		#endregion OnToolClick

		#region dayView_AfterTimeSlotSelectionChanged

		/// <summary>
		/// Update the selected time range when the selection changes in the day view instance.
		/// </summary>
		/// <param name="sender">The object instance sending the event.</param>
		/// <param name="e">The event args.</param>
		private void dayView_AfterTimeSlotSelectionChanged(object sender, EventArgs e)
		{
			TimeRange timeRange = SelectedTimeRange;
			// Shows the selection as text before the buttons and property grids are refreshed.
			lblSelectedTimeRange.Text = timeRange.ToString(true);
			UpdatePropertyView();
		} 
		#endregion dayView_AfterTimeSlotSelectionChanged

		#region mvmDates_MouseDoubleClick

        private void mvmDates_MouseDoubleClick(object sender, MouseEventArgs e)
        {
            // Hit-tests the element under the pointer. A DateTime context exists only when the
            // pointer is over a day.
            UIElement uiElem = (sender as UltraMonthViewMulti).UIElement.ElementFromPoint(e.Location);

            // A date is produced only when the hit element exists and supplies a DateTime context.
            // Otherwise it stays null and nothing happens.
            var date = uiElem?.GetContext(typeof(DateTime)) is DateTime ? (DateTime)uiElem.GetContext(typeof(DateTime)) : (DateTime?)null;
            if (date != null)
            {
                // If there are no date settings for that date, prompt the user to see if they want to add them.
                if (this._owner.DateSettings[date.Value] == null &&
                    MessageBox.Show(string.Format(Properties.Resources.Error_NoDateSettings, date.Value.ToShortDateString()),
                    this.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    OwnerDateSettings newSettings = this._owner.DateSettings.Add(date.Value);
                    OnDateChanged(date.Value, newSettings);
                }
            }
        }
		#endregion mvmDates_MouseDoubleClick

		#region frmOwnerTimeSlotSettings_Closing

		/// <summary>
		/// Prompts the user if they wish to save when a user closes the form.
		/// </summary>
		/// <param name="e">The event arguments.</param>
		protected override void OnFormClosing(System.Windows.Forms.FormClosingEventArgs e)
		{
			// Prompt the user if they wish to commit the changes.
			DialogResult result = MessageBox.Show(Properties.Resources.SaveChanges, this.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Asterisk);

			// If they hit cancel, abort the closing
			if (result == DialogResult.Cancel)
			{
				// Cancelling keeps the dialog open with all pending edits. Every close path comes
				// through this prompt, including the Exit tool.
				e.Cancel = true;
				return;
			}
				// If they hit no, change the dialog result and let it close.
			else if (result == DialogResult.No)
			{
				this.DialogResult = DialogResult.Cancel;
			}
				// If they hit yes, copy the time slot settings and set the dialog result
			else if (result == DialogResult.Yes)
			{
				// Only the Yes answer copies the edited settings back to the original owner. No
				// and Cancel leave it untouched.
				CopyTimeSlotSettings(this._owner, this.originalOwner);
				this.DialogResult = DialogResult.OK;
			}
		}

		#endregion //frmOwnerTimeSlotSettings_Closing

		#region OnOwnerSubObjectPropChanged

		/// <summary>
		/// Handles when a sub-object has changed.
		/// </summary>
		/// <param name="propChange">The property change info.</param>
		private void OnOwnerSubObjectPropChanged(PropChangeInfo propChange)
		{
			// Trace up, see if what changed was a Recurrence.
			PropChangeInfo recurrencePropChangeInfo = propChange.FindTrigger(null);
			if (recurrencePropChangeInfo != null && recurrencePropChangeInfo.Source is DateRecurrence)
			{
				// If we are in recurring date settings mode, then pull out the OwnerRecurringDateSettings whose recurrence 
				// changed and re-populate the listbox, selecting the one whose recurrence changed.
				if(this.CurrentDateMode == DateMode.Recurring)
				{
					OwnerRecurringDateSettings settings = propChange.FindSource(typeof(OwnerRecurringDateSettings)) as OwnerRecurringDateSettings;
					// The list is rebuilt so each item shows the edited recurrence. Passing the
					// changed settings keeps it selected, and the resulting selection change ends
					// in OnRecurrenceChanged's early return.
					this.PopulateRecurringDateSettingsListBox(settings);
				}

			}
		}

		#endregion //OnOwnerSubObjectPropChanged

		#endregion Events

		#endregion Private

		#region Windows Form Designer generated code

		private System.Windows.Forms.ToolTip toolTip;
		private System.ComponentModel.IContainer components;
		private System.Windows.Forms.SplitContainer splitContainer1;
		private System.Windows.Forms.ListBox lstDaysOfWeek;
		private Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti mvmDates;
		private System.Windows.Forms.TabControl tabDateMode;
		private System.Windows.Forms.TabPage tabDateSettings;
		private System.Windows.Forms.TabPage tabDayOfWeekSettings;
		private System.Windows.Forms.GroupBox grpAppearances;
		private System.Windows.Forms.PropertyGrid pgAppearances;
		private System.Windows.Forms.SplitContainer splitContainer2;
		private System.Windows.Forms.GroupBox grpTimeRange;
		private System.Windows.Forms.RadioButton optTimeRangeAppearances;
		private System.Windows.Forms.RadioButton optWorkingHours;
		private System.Windows.Forms.Label lblSelectedTimeRange;
		private Infragistics.Win.UltraWinSchedule.UltraDayView dayView;
		private System.Windows.Forms.SplitContainer splitContainer3;
		private System.Windows.Forms.GroupBox grpProps;
		private System.Windows.Forms.PropertyGrid pgProps;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager toolbarsManager;
		private System.Windows.Forms.Panel frmOwnerTimeSlotSettings_Fill_Panel;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom;
		private System.Windows.Forms.TabPage tabRecurring;
		private System.Windows.Forms.ListBox lstRecurrences;
		private System.Windows.Forms.Button cmdClearRecurrences;
		private System.Windows.Forms.Button cmdRemoveRecurrence;
		private System.Windows.Forms.Button cmdAddRecurrence;
		private System.Windows.Forms.Button cmdClear;
		private System.Windows.Forms.Button cmdRemove;
		private System.Windows.Forms.Button cmdAdd;

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		#region InitializeComponent

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmOwnerTimeSlotSettings));
			Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("menubar");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Load");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Exit");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Load");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Exit");
			this.splitContainer1 = new System.Windows.Forms.SplitContainer();
			this.tabDateMode = new System.Windows.Forms.TabControl();
			this.tabDayOfWeekSettings = new System.Windows.Forms.TabPage();
			this.lstDaysOfWeek = new System.Windows.Forms.ListBox();
			this.tabDateSettings = new System.Windows.Forms.TabPage();
			this.mvmDates = new Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti();
			this.tabRecurring = new System.Windows.Forms.TabPage();
			this.cmdClearRecurrences = new System.Windows.Forms.Button();
			this.cmdRemoveRecurrence = new System.Windows.Forms.Button();
			this.cmdAddRecurrence = new System.Windows.Forms.Button();
			this.lstRecurrences = new System.Windows.Forms.ListBox();
			this.splitContainer2 = new System.Windows.Forms.SplitContainer();
			this.grpTimeRange = new System.Windows.Forms.GroupBox();
			this.cmdClear = new System.Windows.Forms.Button();
			this.cmdRemove = new System.Windows.Forms.Button();
			this.cmdAdd = new System.Windows.Forms.Button();
			this.optTimeRangeAppearances = new System.Windows.Forms.RadioButton();
			this.optWorkingHours = new System.Windows.Forms.RadioButton();
			this.lblSelectedTimeRange = new System.Windows.Forms.Label();
			this.dayView = new Infragistics.Win.UltraWinSchedule.UltraDayView();
			this.splitContainer3 = new System.Windows.Forms.SplitContainer();
			this.grpProps = new System.Windows.Forms.GroupBox();
			this.pgProps = new System.Windows.Forms.PropertyGrid();
			this.grpAppearances = new System.Windows.Forms.GroupBox();
			this.pgAppearances = new System.Windows.Forms.PropertyGrid();
			this.toolbarsManager = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
			this.frmOwnerTimeSlotSettings_Fill_Panel = new System.Windows.Forms.Panel();
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).BeginInit();
			this.splitContainer1.Panel1.SuspendLayout();
			this.splitContainer1.Panel2.SuspendLayout();
			this.splitContainer1.SuspendLayout();
			this.tabDateMode.SuspendLayout();
			this.tabDayOfWeekSettings.SuspendLayout();
			this.tabDateSettings.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.mvmDates)).BeginInit();
			this.tabRecurring.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).BeginInit();
			this.splitContainer2.Panel1.SuspendLayout();
			this.splitContainer2.Panel2.SuspendLayout();
			this.splitContainer2.SuspendLayout();
			this.grpTimeRange.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.dayView)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer3)).BeginInit();
			this.splitContainer3.Panel1.SuspendLayout();
			this.splitContainer3.Panel2.SuspendLayout();
			this.splitContainer3.SuspendLayout();
			this.grpProps.SuspendLayout();
			this.grpAppearances.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.toolbarsManager)).BeginInit();
			this.frmOwnerTimeSlotSettings_Fill_Panel.SuspendLayout();
			this.SuspendLayout();
			// 
			// splitContainer1
			// 
			resources.ApplyResources(this.splitContainer1, "splitContainer1");
			this.splitContainer1.Name = "splitContainer1";
			// 
			// splitContainer1.Panel1
			// 
			this.splitContainer1.Panel1.Controls.Add(this.tabDateMode);
			// 
			// splitContainer1.Panel2
			// 
			this.splitContainer1.Panel2.Controls.Add(this.splitContainer2);
			// 
			// tabDateMode
			// 
			resources.ApplyResources(this.tabDateMode, "tabDateMode");
			this.tabDateMode.Controls.Add(this.tabDayOfWeekSettings);
			this.tabDateMode.Controls.Add(this.tabDateSettings);
			this.tabDateMode.Controls.Add(this.tabRecurring);
			this.tabDateMode.Name = "tabDateMode";
			this.tabDateMode.SelectedIndex = 0;
			// 
			// tabDayOfWeekSettings
			// 
			this.tabDayOfWeekSettings.Controls.Add(this.lstDaysOfWeek);
			resources.ApplyResources(this.tabDayOfWeekSettings, "tabDayOfWeekSettings");
			this.tabDayOfWeekSettings.Name = "tabDayOfWeekSettings";
			this.tabDayOfWeekSettings.UseVisualStyleBackColor = true;
			// 
			// lstDaysOfWeek
			// 
			resources.ApplyResources(this.lstDaysOfWeek, "lstDaysOfWeek");
			this.lstDaysOfWeek.Name = "lstDaysOfWeek";
			// 
			// tabDateSettings
			// 
			this.tabDateSettings.Controls.Add(this.mvmDates);
			resources.ApplyResources(this.tabDateSettings, "tabDateSettings");
			this.tabDateSettings.Name = "tabDateSettings";
			this.tabDateSettings.UseVisualStyleBackColor = true;
			// 
			// mvmDates
			// 
			resources.ApplyResources(this.mvmDates, "mvmDates");
			this.mvmDates.BackColor = System.Drawing.SystemColors.Window;
			this.mvmDates.MonthDimensions = new System.Drawing.Size(1, 2);
			this.mvmDates.Name = "mvmDates";
			// 
			// tabRecurring
			// 
			this.tabRecurring.Controls.Add(this.cmdClearRecurrences);
			this.tabRecurring.Controls.Add(this.cmdRemoveRecurrence);
			this.tabRecurring.Controls.Add(this.cmdAddRecurrence);
			this.tabRecurring.Controls.Add(this.lstRecurrences);
			resources.ApplyResources(this.tabRecurring, "tabRecurring");
			this.tabRecurring.Name = "tabRecurring";
			this.tabRecurring.UseVisualStyleBackColor = true;
			// 
			// cmdClearRecurrences
			// 
			resources.ApplyResources(this.cmdClearRecurrences, "cmdClearRecurrences");
			this.cmdClearRecurrences.Name = "cmdClearRecurrences";
			this.cmdClearRecurrences.UseVisualStyleBackColor = true;
			// 
			// cmdRemoveRecurrence
			// 
			resources.ApplyResources(this.cmdRemoveRecurrence, "cmdRemoveRecurrence");
			this.cmdRemoveRecurrence.Name = "cmdRemoveRecurrence";
			this.cmdRemoveRecurrence.UseVisualStyleBackColor = true;
			// 
			// cmdAddRecurrence
			// 
			resources.ApplyResources(this.cmdAddRecurrence, "cmdAddRecurrence");
			this.cmdAddRecurrence.Name = "cmdAddRecurrence";
			this.cmdAddRecurrence.UseVisualStyleBackColor = true;
			// 
			// lstRecurrences
			// 
			resources.ApplyResources(this.lstRecurrences, "lstRecurrences");
			this.lstRecurrences.FormattingEnabled = true;
			this.lstRecurrences.Name = "lstRecurrences";
			// 
			// splitContainer2
			// 
			resources.ApplyResources(this.splitContainer2, "splitContainer2");
			this.splitContainer2.Name = "splitContainer2";
			// 
			// splitContainer2.Panel1
			// 
			this.splitContainer2.Panel1.Controls.Add(this.grpTimeRange);
			// 
			// splitContainer2.Panel2
			// 
			this.splitContainer2.Panel2.Controls.Add(this.splitContainer3);
			// 
			// grpTimeRange
			// 
			resources.ApplyResources(this.grpTimeRange, "grpTimeRange");
			this.grpTimeRange.Controls.Add(this.cmdClear);
			this.grpTimeRange.Controls.Add(this.cmdRemove);
			this.grpTimeRange.Controls.Add(this.cmdAdd);
			this.grpTimeRange.Controls.Add(this.optTimeRangeAppearances);
			this.grpTimeRange.Controls.Add(this.optWorkingHours);
			this.grpTimeRange.Controls.Add(this.lblSelectedTimeRange);
			this.grpTimeRange.Controls.Add(this.dayView);
			this.grpTimeRange.Name = "grpTimeRange";
			this.grpTimeRange.TabStop = false;
			// 
			// cmdClear
			// 
			resources.ApplyResources(this.cmdClear, "cmdClear");
			this.cmdClear.Name = "cmdClear";
			this.cmdClear.UseVisualStyleBackColor = true;
			// 
			// cmdRemove
			// 
			resources.ApplyResources(this.cmdRemove, "cmdRemove");
			this.cmdRemove.Name = "cmdRemove";
			this.cmdRemove.UseVisualStyleBackColor = true;
			// 
			// cmdAdd
			// 
			resources.ApplyResources(this.cmdAdd, "cmdAdd");
			this.cmdAdd.Name = "cmdAdd";
			this.cmdAdd.UseVisualStyleBackColor = true;
			// 
			// optTimeRangeAppearances
			// 
			resources.ApplyResources(this.optTimeRangeAppearances, "optTimeRangeAppearances");
			this.optTimeRangeAppearances.Name = "optTimeRangeAppearances";
			this.optTimeRangeAppearances.TabStop = true;
			this.optTimeRangeAppearances.UseVisualStyleBackColor = true;
			// 
			// optWorkingHours
			// 
			resources.ApplyResources(this.optWorkingHours, "optWorkingHours");
			this.optWorkingHours.Name = "optWorkingHours";
			this.optWorkingHours.TabStop = true;
			this.optWorkingHours.UseVisualStyleBackColor = true;
			// 
			// lblSelectedTimeRange
			// 
			resources.ApplyResources(this.lblSelectedTimeRange, "lblSelectedTimeRange");
			this.lblSelectedTimeRange.Name = "lblSelectedTimeRange";
			// 
			// dayView
			// 
			resources.ApplyResources(this.dayView, "dayView");
			this.dayView.Name = "dayView";
			// 
			// splitContainer3
			// 
			resources.ApplyResources(this.splitContainer3, "splitContainer3");
			this.splitContainer3.Name = "splitContainer3";
			// 
			// splitContainer3.Panel1
			// 
			this.splitContainer3.Panel1.Controls.Add(this.grpProps);
			// 
			// splitContainer3.Panel2
			// 
			this.splitContainer3.Panel2.Controls.Add(this.grpAppearances);
			// 
			// grpProps
			// 
			resources.ApplyResources(this.grpProps, "grpProps");
			this.grpProps.Controls.Add(this.pgProps);
			this.grpProps.Name = "grpProps";
			this.grpProps.TabStop = false;
			// 
			// pgProps
			// 
			resources.ApplyResources(this.pgProps, "pgProps");
			this.pgProps.Name = "pgProps";
			// 
			// grpAppearances
			// 
			resources.ApplyResources(this.grpAppearances, "grpAppearances");
			this.grpAppearances.Controls.Add(this.pgAppearances);
			this.grpAppearances.Name = "grpAppearances";
			this.grpAppearances.TabStop = false;
			// 
			// pgAppearances
			// 
			resources.ApplyResources(this.pgAppearances, "pgAppearances");
			this.pgAppearances.Name = "pgAppearances";
			// 
			// toolbarsManager
			// 
			this.toolbarsManager.DesignerFlags = 1;
			this.toolbarsManager.DockWithinContainer = this;
			this.toolbarsManager.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
			this.toolbarsManager.ShowFullMenusDelay = 500;
			ultraToolbar1.DockedColumn = 0;
			ultraToolbar1.DockedRow = 0;
			ultraToolbar1.IsMainMenuBar = true;
			ultraToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1});
			resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
			this.toolbarsManager.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar1});
			resources.ApplyResources(buttonTool1.SharedPropsInternal, "buttonTool1.SharedPropsInternal");
			((Infragistics.Shared.SubObjectBase)(buttonTool1)).ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool2.SharedPropsInternal, "buttonTool2.SharedPropsInternal");
			((Infragistics.Shared.SubObjectBase)(buttonTool2)).ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool3.SharedPropsInternal, "buttonTool3.SharedPropsInternal");
			((Infragistics.Shared.SubObjectBase)(buttonTool3)).ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(popupMenuTool2.SharedPropsInternal, "popupMenuTool1.SharedPropsInternal");
			popupMenuTool2.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool4,
            buttonTool5,
            buttonTool6});
			((Infragistics.Shared.SubObjectBase)(popupMenuTool2)).ForceApplyResources = "SharedPropsInternal";
			this.toolbarsManager.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool1,
            buttonTool2,
            buttonTool3,
            popupMenuTool2});
			// 
			// frmOwnerTimeSlotSettings_Fill_Panel
			// 
			this.frmOwnerTimeSlotSettings_Fill_Panel.Controls.Add(this.splitContainer1);
			this.frmOwnerTimeSlotSettings_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
			resources.ApplyResources(this.frmOwnerTimeSlotSettings_Fill_Panel, "frmOwnerTimeSlotSettings_Fill_Panel");
			this.frmOwnerTimeSlotSettings_Fill_Panel.Name = "frmOwnerTimeSlotSettings_Fill_Panel";
			// 
			// _frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left
			// 
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left, "_frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left");
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left.Name = "_frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left";
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left.ToolbarsManager = this.toolbarsManager;
			// 
			// _frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right
			// 
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right, "_frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right");
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right.Name = "_frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right";
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right.ToolbarsManager = this.toolbarsManager;
			// 
			// _frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top
			// 
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
			resources.ApplyResources(this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top, "_frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top");
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top.Name = "_frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top";
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top.ToolbarsManager = this.toolbarsManager;
			// 
			// _frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom
			// 
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
			resources.ApplyResources(this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom, "_frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom");
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom.Name = "_frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom";
			this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.toolbarsManager;
			// 
			// frmOwnerTimeSlotSettings
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.frmOwnerTimeSlotSettings_Fill_Panel);
			this.Controls.Add(this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Left);
			this.Controls.Add(this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Right);
			this.Controls.Add(this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Bottom);
			this.Controls.Add(this._frmOwnerTimeSlotSettings_Toolbars_Dock_Area_Top);
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "frmOwnerTimeSlotSettings";
			this.splitContainer1.Panel1.ResumeLayout(false);
			this.splitContainer1.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).EndInit();
			this.splitContainer1.ResumeLayout(false);
			this.tabDateMode.ResumeLayout(false);
			this.tabDayOfWeekSettings.ResumeLayout(false);
			this.tabDateSettings.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.mvmDates)).EndInit();
			this.tabRecurring.ResumeLayout(false);
			this.splitContainer2.Panel1.ResumeLayout(false);
			this.splitContainer2.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).EndInit();
			this.splitContainer2.ResumeLayout(false);
			this.grpTimeRange.ResumeLayout(false);
			this.grpTimeRange.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.dayView)).EndInit();
			this.splitContainer3.Panel1.ResumeLayout(false);
			this.splitContainer3.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer3)).EndInit();
			this.splitContainer3.ResumeLayout(false);
			this.grpProps.ResumeLayout(false);
			this.grpAppearances.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.toolbarsManager)).EndInit();
			this.frmOwnerTimeSlotSettings_Fill_Panel.ResumeLayout(false);
			this.ResumeLayout(false);

		} 
		#endregion InitializeComponent

		#endregion Windows Form Designer generated code

		#endregion Methods
	}
}
