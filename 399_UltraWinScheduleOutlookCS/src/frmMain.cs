/*
 * Builds the main scheduling window: a navigation pane on the left holding a calendar pane, and on
 * the right a header above one of three schedule views (day, week, month), all sharing one
 * UltraCalendarInfo and one UltraCalendarLook. Toolbar clicks, calendar-pane selection events,
 * view scroll events and Outlook2007Navigator button clicks all act on the calendar info's
 * SelectedDateRanges and AlternateSelectedDateRanges, and the views, header text and navigator
 * then follow from those ranges. The ViewStyle property restyles every control at once and decides
 * whether the top-right panel holds the header label or the navigator. The flags isInToolClick,
 * suspendStateButtonProcessing and suspendAutoSelect stop loops in which one handler's change
 * raises an event that another handler would answer.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinExplorerBar;

namespace UltraWinSchedule_Outlook_CS
{
    public partial class frmMain : Form
    {
        /// <summary>
        /// InitializeComponent must run first because the lines below use ultraCalendarInfo1 and
        /// ultraCalendarLook1, which it creates. Assigning ViewStyle from the look runs the whole
        /// setter, so every control starts in the style the designer gave the look (Office2007).
        /// </summary>
        public frmMain()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();
            
            //
            // Name the unassigned owner
            //
            ultraCalendarInfo1.Owners.UnassignedOwner.Name = "Calendar";

            //
            // initialize the view style
            //
            this.ViewStyle = this.ultraCalendarLook1.ViewStyle;
            //
            // Set up a color scheme for the unassigned owner.
            //
            this.SetUnassignedOwnerColorScheme(this.ultraCalendarInfo1.Owners.UnassignedOwner);
        }


		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Managed components are released only when disposing is true; the container holds
			// those created with this.components, such as the calendar info, look, toolbars
			// manager and print document.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            // The style library is loaded through StyleManager before the form is constructed and
            // run, so it is in place when the form is first built and shown.
            Infragistics.StyleLibrary.GetStyleLibrary styleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
            Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl());
            Application.Run(new frmMain());
        }

        #region Private Vars

        /// <summary>
        /// Backing field for DateRangeText; it stays empty until UpdateDateRangeText formats a
        /// selection, and is put back into the header whenever the Calendar group is selected
        /// again.
        /// </summary>
        private string _dateRangeText = string.Empty;

        #endregion // Private Vars

        #region Private Properties

        /// <summary>
        /// The last view made visible. Selecting the Calendar group restores it, and
        /// UpdateDateRangeText compares it with the month view to choose a format. It stays null
        /// until ShowScheduleControl first shows a view, and a null request does not clear it.
        /// </summary>
        private Infragistics.Win.UltraWinSchedule.UltraScheduleControlBase lastScheduleControlDisplayed;
        /// <summary>
        /// True while calendarPane1_WeekSelected switches and scrolls a view, so the AfterScroll
        /// handlers ignore that scroll and do not shift the selection a second time.
        /// </summary>
        private bool suspendAutoSelect = false;
        /// <summary>
        /// Set by VerifyToolbarStateButtons while it checks a date button; the
        /// Day/WorkWeek/Week/Month branch of the tool click handler returns at once while it is
        /// set, so syncing a button never swaps the views again.
        /// </summary>
        private bool suspendStateButtonProcessing = false;

        #endregion // Private Properties

        /// <summary>
        /// Plain wrapper over the backing field; written only by UpdateDateRangeText and read when
        /// the Calendar group is reselected.
        /// </summary>
        private string DateRangeText
        {
            get
            {
                return _dateRangeText;
            }
            set
            {
                _dateRangeText = value;
            }
        }

        #region ViewStyle

        /// <summary>
        /// Appended to the group text for the form caption, e.g. "Calendar - UltraWinSchedule
        /// Outlook".
        /// </summary>
        private static readonly string APP_TITLE = "UltraWinSchedule Outlook";

        /// <summary>
        /// Starts as Office2007, the same style the designer gives ultraCalendarLook1.
        /// </summary>
        private Infragistics.Win.UltraWinSchedule.ViewStyle viewStyle = ViewStyle.Office2007;    

        /// <summary>
        /// The setter stores the value first, then restyles the look, explorer bar, toolbars,
        /// header label, calendar pane, the three views and the splitter, moves the right-hand
        /// header content, shows or hides the date buttons, and ends with RefreshAppearances. A
        /// value outside the three handled cases changes only the date button visibility and the
        /// refresh.
        /// </summary>
        public Infragistics.Win.UltraWinSchedule.ViewStyle ViewStyle
        {
            get
            {
                return this.viewStyle;
            }
            set
            {
                this.viewStyle = value;

                // The Day/WorkWeek/Week/Month toolbar buttons stay visible unless the Office2007
                // case turns them off; in that style the navigator's ShowDay, ShowWorkWeek,
                // ShowWeek and ShowMonth actions reach the same tools through
                // OnOutlook2007NavigatorButtonClick.
                bool showToolbarDateButtons = true;

                switch (this.viewStyle)
                {
                    case ViewStyle.Office2003:

                        this.ultraCalendarLook1.ViewStyle = this.viewStyle;
                        this.ultraExplorerBar1.ViewStyle = UltraExplorerBarViewStyle.Office2003;
                        // Reset drops the white Arial 13pt header settings the VisualStudio2005
                        // case applies, so they do not carry over into this style.
                        this.ultraExplorerBar1.GroupSettings.AppearancesSmall.NavigationPaneHeaderAppearance.Reset();
                        this.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003;
                        this.ultraHeaderLabel1.ViewStyle = this.viewStyle;
                        this.calendarPane1.ViewStyle = this.viewStyle;


                        // Office2003 is the only style that gives the views a solid border in the
                        // navigation pane border colour; the other two cases set BorderStyle to
                        // None.
                        this.ultraDayView1.Appearance.BorderColor = Infragistics.Win.Office2003Colors.OutlookNavPaneBorder;
                        this.ultraWeekView1.Appearance.BorderColor = Infragistics.Win.Office2003Colors.OutlookNavPaneBorder;
                        this.ultraMonthViewSingle1.Appearance.BorderColor = Infragistics.Win.Office2003Colors.OutlookNavPaneBorder;

                        this.ultraDayView1.BorderStyle = UIElementBorderStyle.Solid;
                        this.ultraWeekView1.BorderStyle = UIElementBorderStyle.Solid;
                        this.ultraMonthViewSingle1.BorderStyle = UIElementBorderStyle.Solid;

                        this.splitter1.BackColor = Infragistics.Win.Office2003Colors.OutlookNavPaneLabelItemGradientLight;

                        ((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["ViewStyle_Office2003"]).Checked = true;

                        break;
                    case ViewStyle.VisualStudio2005:
                        // VisualStudio2005 is the only case that overrides the navigation pane
                        // header font and colour; the other two cases reset them.
                        this.ultraCalendarLook1.ViewStyle = ViewStyle.VisualStudio2005;
                        this.ultraExplorerBar1.ViewStyle = UltraExplorerBarViewStyle.VisualStudio2005;
                        this.ultraExplorerBar1.GroupSettings.AppearancesSmall.NavigationPaneHeaderAppearance.ForeColor = Color.White;
                        this.ultraExplorerBar1.GroupSettings.AppearancesSmall.NavigationPaneHeaderAppearance.FontData.Name = "Arial";
                        this.ultraExplorerBar1.GroupSettings.AppearancesSmall.NavigationPaneHeaderAppearance.FontData.SizeInPoints = 13f;
                        this.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.VisualStudio2005;
                        this.ultraHeaderLabel1.ViewStyle = ViewStyle.VisualStudio2005;
                        this.calendarPane1.ViewStyle = ViewStyle.VisualStudio2005;


                        // A transparent border colour together with BorderStyle None removes the
                        // view frames for this style.
                        this.ultraDayView1.Appearance.BorderColor = System.Drawing.Color.Transparent;
                        this.ultraWeekView1.Appearance.BorderColor = System.Drawing.Color.Transparent;
                        this.ultraMonthViewSingle1.Appearance.BorderColor = System.Drawing.Color.Transparent;

                        this.ultraDayView1.BorderStyle = UIElementBorderStyle.None;
                        this.ultraWeekView1.BorderStyle = UIElementBorderStyle.None;
                        this.ultraMonthViewSingle1.BorderStyle = UIElementBorderStyle.None;

                        this.splitter1.BackColor = Infragistics.Win.VisualStudio2005ColorTable.Colors.ToolboxGroupHeaderBackColor;

                        ((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["ViewStyle_VisualStudio2005"]).Checked = true;

                        break;
                    case ViewStyle.Office2007:

                        // No ViewStyle_Office2007_* button is checked here; which of Blue, Black
                        // or Silver is checked follows the global colour scheme through
                        // UpdateOffice2007ColorSchemeState.
                        this.ultraCalendarLook1.ViewStyle = ViewStyle.Office2007;
                        this.ultraExplorerBar1.ViewStyle = UltraExplorerBarViewStyle.Office2007;
                        this.ultraExplorerBar1.GroupSettings.AppearancesSmall.NavigationPaneHeaderAppearance.Reset();
                        this.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007;
                        this.ultraHeaderLabel1.ViewStyle = ViewStyle.Office2007;
                        this.calendarPane1.ViewStyle = ViewStyle.Office2007;

                        this.ultraDayView1.BorderStyle = UIElementBorderStyle.None;
                        this.ultraWeekView1.BorderStyle = UIElementBorderStyle.None;
                        this.ultraMonthViewSingle1.BorderStyle = UIElementBorderStyle.None;

                        // The splitter takes the base colour of the look's DefaultScheme, the same
                        // scheme SetUnassignedOwnerColorScheme gives the unassigned owner.
                        this.splitter1.BackColor = this.ultraCalendarLook1.Outlook2007ColorSchemes.DefaultScheme.BaseColor;

                        showToolbarDateButtons = false;

                        // The panel grows to 73 pixels and holds only the navigator; clearing it
                        // first removes the header label, and the block below puts the label back
                        // at 25 pixels for the other two styles.
                        this.pnlTopRight.Height = 73;
                        this.pnlTopRight.Controls.Clear();
                        this.pnlTopRight.Controls.Add(this.outlook2007Navigator1);
                        this.outlook2007Navigator1.Dock = DockStyle.Fill;
                        // Runs after the look's ViewStyle has been set above, so the navigator
                        // copies its appearances from the look in its Office2007 state.
                        this.outlook2007Navigator1.SetAppearances(this.ultraCalendarLook1);

                        break;
                }

                if (ViewStyle.Office2003 == this.viewStyle || ViewStyle.VisualStudio2005 == this.viewStyle)
                {                    
                    // reset this header to its default height and give it back to its owning 
                    // panel that may have been staged to hold the navigator
                    this.pnlTopRight.Height = 25;
                    this.pnlTopRight.Controls.Clear();
                    this.pnlTopRight.Controls.Add(this.ultraHeaderLabel1);
                    this.ultraHeaderLabel1.Dock = DockStyle.Fill;
                }
                
                ((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["Day"]).SharedProps.Visible = showToolbarDateButtons;
                ((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["Week"]).SharedProps.Visible = showToolbarDateButtons;
                ((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["WorkWeek"]).SharedProps.Visible = showToolbarDateButtons;
                ((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["Month"]).SharedProps.Visible = showToolbarDateButtons;

                // RefreshAppearances reads this.ViewStyle, which already returns the new value
                // because the field was assigned at the top of the setter.
                RefreshAppearances();
            }
        }

        #endregion // ViewStyle

        /// <summary>
        /// Leaves exactly one of the three views visible, or none when null is passed. A request
        /// for the view that is already visible returns at once without touching anything; the tool
        /// click handler calls this with null first so that its next call is never skipped.
        /// Afterwards the navigator's DateMode (Office2007) or the toolbar date buttons (other
        /// styles) are synced with the visible view.
        /// </summary>
        private void ShowScheduleControl(Infragistics.Win.UltraWinSchedule.UltraScheduleControlBase scheduleControl)
        {			
            // the requested control is currently visible, do nothing
            //
            if (null != scheduleControl && scheduleControl.Visible)
                return;

            //
            // hide all of the controls that might be sitting
            // in the panel at this moment ...
            //
            ultraDayView1.Visible = false;
            ultraWeekView1.Visible = false;
            ultraMonthViewSingle1.Visible = false;
            
            //
            // if the requested control is null, just exit the now as all views 
            // have been hidden.
            //
            if (null == scheduleControl)
                return;

            // Only a real view is remembered, so hiding every view for a non-Calendar group keeps
            // this value for when the Calendar group comes back.
            scheduleControl.Visible = true;
            lastScheduleControlDisplayed = scheduleControl;

            switch ( this.ViewStyle )
            {
                // In Office2007 the date buttons are hidden, so the navigator shows the current
                // view. WorkWeek also uses the day view, so it maps to Day here; the work-week
                // flag is set separately by SelectWorkWeek and SelectFullWeek.
                case ViewStyle.Office2007:
                    //
                    // update the Outlook 2007 navigator to reflect the currently visible view
                    //
                    if (this.ultraDayView1.Visible)
                        this.outlook2007Navigator1.DateMode = Outlook2007NavigatorDateMode.Day;
                    else if (this.ultraWeekView1.Visible)
                        this.outlook2007Navigator1.DateMode = Outlook2007NavigatorDateMode.Week;
                    else if (this.ultraMonthViewSingle1.Visible)
                        this.outlook2007Navigator1.DateMode = Outlook2007NavigatorDateMode.Month;

                    break;
                default:
                    // In the other styles the toolbar date buttons show the current view instead.
                    this.VerifyToolbarStateButtons();
                    break;
            }
        }

        /// <summary>
        /// True for the whole run of the tool click handler. It blocks a nested run of that handler
        /// and makes VerifyToolbarStateButtons return, so that, for example, showing the day view
        /// for WorkWeek does not switch the checked button to Day.
        /// </summary>
        bool isInToolClick = false;

        /// <summary>
        /// Checks the date button that matches the visible view. Day, Week and Month share the
        /// "DateButtons" option set, which the designer gives AllowAllUp = false, so checking one
        /// unchecks the others. The day view always maps to Day, never to WorkWeek.
        /// </summary>
        private void VerifyToolbarStateButtons()
        {
            if (isInToolClick)
                return;

            try
            {
                // Raised before Checked changes so that any tool click raised by the change
                // returns early; the finally block clears it even if a lookup throws.
                suspendStateButtonProcessing = true;

                Infragistics.Win.UltraWinToolbars.StateButtonTool btn = null;
                if (ultraDayView1.Visible)
                    btn = this.ultraToolbarsManager1.Tools["Day"] as Infragistics.Win.UltraWinToolbars.StateButtonTool;
                else if (this.ultraWeekView1.Visible)
                    btn = this.ultraToolbarsManager1.Tools["Week"] as Infragistics.Win.UltraWinToolbars.StateButtonTool;
                else if (this.ultraMonthViewSingle1.Visible)
                    btn = this.ultraToolbarsManager1.Tools["Month"] as Infragistics.Win.UltraWinToolbars.StateButtonTool;

                // btn stays null when no view is visible, and then no button is changed.
                if (null != btn)
                    btn.Checked = true;
            }
            finally
            {
                suspendStateButtonProcessing = false;
            }
        }

        /// <summary>
        /// Formats the alternate selection for the header. It starts from the culture's long date
        /// pattern, drops the weekday, drops the day for the month view or the year for a multi-day
        /// range, and trims leftover separators. Example with "dddd, MMMM d, yyyy" and a seven-day
        /// range: ", MMMM d, " is trimmed to "MMMM d", giving "MMMM d - MMMM d". With no selected
        /// range, nothing changes and the header keeps its old text.
        /// </summary>
        private void UpdateDateRangeText()
        {
            Infragistics.Win.UltraWinSchedule.SelectedDateRanges selectedRanges = this.ultraCalendarInfo1.AlternateSelectedDateRanges;
            //
            // Create the string to display in the monthtitleBar
            //
            if (selectedRanges.Count > 0)
            {
                // .Date drops any time part, so the comparisons below count whole days only.
                System.DateTime firstDateShowing = selectedRanges[0].StartDate.Date;
                System.DateTime lastDateShowing = selectedRanges[selectedRanges.Count - 1].EndDate.Date;

                // dynamically create the date format string...
                //
                string dateTimeFormatString = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern;
                // "dddd" has to go before "ddd"; removing "ddd" first would leave a stray "d"
                // behind from "dddd".
                dateTimeFormatString = dateTimeFormatString.Replace("dddd", string.Empty);
                dateTimeFormatString = dateTimeFormatString.Replace("ddd", string.Empty);

                // if we are doing months, then remove the day part of the date format
                // so we only see Month year as one string.
                //
                if (this.lastScheduleControlDisplayed == this.ultraMonthViewSingle1)
                {
                    // Likewise "dd" before "d", so no single "d" is left over from a two-digit
                    // day.
                    dateTimeFormatString = dateTimeFormatString.Replace("dd", string.Empty);
                    dateTimeFormatString = dateTimeFormatString.Replace("d", string.Empty);
                }
                else
                    if (firstDateShowing != lastDateShowing)
                    dateTimeFormatString = dateTimeFormatString.Replace("yyyy", string.Empty);


                // Removing parts leaves separators such as ", " at the edges, which this trims.
                StripLiteralsOffEndsOfDateFormatString(ref dateTimeFormatString);

                // One date is shown for a single day, and in the month view for a range inside one
                // month; every other case shows "first - last".
                if (firstDateShowing == lastDateShowing ||
                    (this.lastScheduleControlDisplayed == this.ultraMonthViewSingle1 &&
                        firstDateShowing.Month == lastDateShowing.Month &&
                        firstDateShowing.Year == lastDateShowing.Year))
                    this.DateRangeText =
                        firstDateShowing.ToString(dateTimeFormatString);
                else
                {
                    StringBuilder stringBuilder = new StringBuilder(64);
                    stringBuilder.Append(firstDateShowing.ToString(dateTimeFormatString));
                    stringBuilder.Append(" - ");
                    stringBuilder.Append(lastDateShowing.ToString(dateTimeFormatString));

                    this.DateRangeText = stringBuilder.ToString();
                }

                this.ultraHeaderLabel1.Description = this.DateRangeText;
            }
        }

        /// <summary>
        /// Recursively drops characters from the end until it ends in d, M, y or a quote, then does
        /// the same at the start. Quotes are kept so a quoted literal stays whole. Example: ", MMMM
        /// d, " loses " " and "," at the end, then "," and " " at the start, leaving "MMMM d".
        /// </summary>
        private static void StripLiteralsOffEndsOfDateFormatString(ref string val)
        {
            // if the date format string has any characters we do not want
            // on here, lets keep removing them until all have been removed.
            //
            if (null == val || val.Length == 0) return;

            // Each call removes one character and calls itself again, so both ends are checked
            // again after every removal.
            if (!val.EndsWith("d") && !val.EndsWith("M") && !val.EndsWith("y") && !val.EndsWith("'"))
            {
                val = val.Substring(0, val.Length - 1);
                StripLiteralsOffEndsOfDateFormatString(ref val);
            }

            if (!val.StartsWith("d") && !val.StartsWith("M") && !val.StartsWith("y") && !val.StartsWith("'"))
            {
                val = val.Substring(1, val.Length - 1);
                StripLiteralsOffEndsOfDateFormatString(ref val);
            }
        }

        #region Select Date(s) Methods

        /// <summary>
        /// Steps back at most six days to a Monday (seven passes cover a full week), then selects
        /// Monday through Friday. Example: a Thursday steps back three days, giving Monday to
        /// Monday + 4 days. Unlike SelectFullWeek, it ignores the calendar's first day of week.
        /// </summary>
        private void SelectWorkWeek(System.DateTime date, bool alternate)
        {
            // Make sure that we are only selecting a single week and the week starts with Monday
            //
            for (int i = 0; i <= 6; i++)
            {				
                if (date.DayOfWeek == System.DayOfWeek.Monday) break;
                date = date.AddDays(-1);
            }

            // alternate picks which collection is replaced; the designer sets
            // UseAlternateSelectedDateRanges on the day view, and every call in this form passes
            // true except the single-day reset before week and month views.
            Infragistics.Win.UltraWinSchedule.SelectedDateRanges selectedDateRanges =
                alternate ? this.ultraCalendarInfo1.AlternateSelectedDateRanges : this.ultraCalendarInfo1.SelectedDateRanges;
			
            selectedDateRanges.Clear();
            //
            // select the five days of the work week
            //
            selectedDateRanges.Add(date, date.AddDays(4));

            //
            // set the navigator to work week mode
            //
            this.outlook2007Navigator1.ShowWorkWeek = true;
        }

        /// <summary>
        /// Steps back to the calendar's resolved first day of week and selects seven days from
        /// there. Example: with Sunday as first day, a Wednesday steps back three days and Sunday
        /// to Saturday is selected. It also turns the navigator's work-week mode off.
        /// </summary>
        private void SelectFullWeek(System.DateTime date, bool alternate)
        {
            //
            // Make sure that we are only selecting a single week
            //
            System.DayOfWeek firstDayOfWeek = this.ultraCalendarInfo1.FirstDayOfWeekResolved;

            for (int counter = 0; counter <= 6; counter++)
            {
                if (date.DayOfWeek == firstDayOfWeek) break;
                date = date.AddDays(-1);
            }

            Infragistics.Win.UltraWinSchedule.SelectedDateRanges selectedDateRanges =
                alternate ? this.ultraCalendarInfo1.AlternateSelectedDateRanges : this.ultraCalendarInfo1.SelectedDateRanges;
			
            selectedDateRanges.Clear();
            selectedDateRanges.Add(date, date.AddDays(6));

            //
            // take the navigator out of work week mode
            //
            this.outlook2007Navigator1.ShowWorkWeek = false;
        }
        
        /// <summary>
        /// Selects every day of the month that holds date, makes its first day the active day, and
        /// returns how many week rows the month spans. Example: a 31-day month starting on Saturday
        /// with Sunday as first day of week gives adjustment 6 and ceil(37 / 7) = 6 rows; a 28-day
        /// month starting on the first day of week gives 4.
        /// </summary>
        private int SelectFullMonth(System.DateTime date, bool alternate)
        {       
            // get the total days in the month selected
            int daysInMonth = System.Globalization.CultureInfo.CurrentCulture.Calendar.GetDaysInMonth(date.Year, date.Month);
            // set the start date to the first day of the month
            System.DateTime monthStart = new System.DateTime(date.Year, date.Month, 1);

            // determine what the First Day of Week is and figure out how many days
            // we have to back up from the start date to get to it
            int setDayOfWeek = (int)this.ultraCalendarInfo1.FirstDayOfWeekResolved;
            int monthStartDayOfWeek = (int)monthStart.DayOfWeek;
            // Adding 7 keeps the left side non-negative before %, so the result stays in 0..6.
            // Example: month starts Sunday (0), week starts Monday (1): (0 - 1 + 7) % 7 = 6
            // leading days.
            int adjustment = (monthStartDayOfWeek - setDayOfWeek + 7) % 7;

            // get the total # of weeks being displayed so we can
            // dynamically set the bottommost row of the month
            int totalWeeks = (int)Math.Ceiling( (daysInMonth + adjustment) / 7.0d );

            Infragistics.Win.UltraWinSchedule.SelectedDateRanges selectedDateRanges =
                alternate ? this.ultraCalendarInfo1.AlternateSelectedDateRanges : this.ultraCalendarInfo1.SelectedDateRanges;
			
            selectedDateRanges.Clear();
            // As with Add(date, 0) selecting one day in SelectActiveDay, daysInMonth - 1 carries
            // the range from the first day through the month's last day.
            selectedDateRanges.Add(monthStart, daysInMonth -1);	

            // Set the ActiveDay, because we are pinned to Day and not the Month level
            //
            this.ultraCalendarInfo1.ActiveDay = this.ultraCalendarInfo1.GetDay(monthStart, true);

            return totalWeeks;
        }

        /// <summary>
        /// Replaces the chosen collection with a single day: the active day, or today when there is
        /// none.
        /// </summary>
        private void SelectActiveDay(bool alternate)
        {
            Infragistics.Win.UltraWinSchedule.SelectedDateRanges selectedDateRanges =
                alternate ? this.ultraCalendarInfo1.AlternateSelectedDateRanges : this.ultraCalendarInfo1.SelectedDateRanges;
			
            selectedDateRanges.Clear();

            System.DateTime date = this.ultraCalendarInfo1.ActiveDay != null ? this.ultraCalendarInfo1.ActiveDay.Date : System.DateTime.Today;
            selectedDateRanges.Add(date, 0);		
        }

        /// <summary>
        /// Moves every selected range by the same number of days, keeping how many ranges there are
        /// and how long each is. Example: ranges 1-3 and 5-5 moved by 7 become 8-10 and 12-12. A
        /// null collection or zero days does nothing.
        /// </summary>
        private void OffsetSelection(SelectedDateRanges selectedDateRanges, int days)
        {
            if (null == selectedDateRanges || days == 0)
                return;

            // The ranges are copied out first because Clear below empties the collection whose
            // bounds are still needed.
            DateRange[] ranges = new DateRange[selectedDateRanges.Count];

            selectedDateRanges.CopyTo(ranges, 0);

            // Clear the selected date ranges so that DateChanged events are suspended
            // until we removed and re-added the ranges. We want to do this because
            // when we remove the date range and subsequenly add it, the date might
            // match one of the dates in the date range being removed and thus removing it,
            // as opposed to just adding it.
            // 
            selectedDateRanges.Clear();

            for (int i = 0; i < ranges.GetLength(0); i++)
            {
                DateRange dateRange = ranges[i];

                selectedDateRanges.Add(dateRange.StartDate.AddDays(days), dateRange.EndDate.AddDays(days));
            }
        }

        #endregion // Select Date(s) Methods

        /// <summary>
        /// Refreshes the header label and calendar pane, then picks a border colour by style.
        /// Office2003 and VisualStudio2005 get a non-empty colour and the views' border colour is
        /// set directly; any other style leaves the colour empty, which resets the three views'
        /// appearances and gives the unassigned owner its colour scheme again.
        /// </summary>
        private void RefreshAppearances()
        {
            this.ultraHeaderLabel1.RefreshAppearances();
            this.calendarPane1.RefreshAppearances();

            System.Drawing.Color navigatorPaneBorderColor = System.Drawing.Color.Empty;
            switch (this.ViewStyle)
            {
                case ViewStyle.Office2003:
                    navigatorPaneBorderColor = Infragistics.Win.Office2003Colors.OutlookNavPaneBorder;
                    break;
                case ViewStyle.VisualStudio2005:
                    navigatorPaneBorderColor = Infragistics.Win.VisualStudio2005ColorTable.Colors.ToolBorder;
                    break;
            }

			
            if (navigatorPaneBorderColor.IsEmpty)
            {
                // This branch also runs after theme or colour scheme changes via
                // OnThemeOrSchemeChanged, so the unassigned owner is given the default scheme
                // again each time.
                this.SetUnassignedOwnerColorScheme(this.ultraCalendarInfo1.Owners.UnassignedOwner);
                this.ultraDayView1.ResetAppearance();
                this.ultraWeekView1.ResetAppearance();
                this.ultraMonthViewSingle1.ResetAppearance();
            }
            else
            {
                this.ultraDayView1.Appearance.BorderColor = Infragistics.Win.Office2003Colors.OutlookNavPaneBorder;
                this.ultraWeekView1.Appearance.BorderColor = Infragistics.Win.Office2003Colors.OutlookNavPaneBorder;
                this.ultraMonthViewSingle1.Appearance.BorderColor = Infragistics.Win.Office2003Colors.OutlookNavPaneBorder;
            }
        }

        /// <summary>
        /// Marks the blue and black base colours as not to be assigned automatically, then gives
        /// the unassigned owner (named "Calendar" in the constructor) the collection's default
        /// scheme.
        /// </summary>
        private void SetUnassignedOwnerColorScheme(Infragistics.Win.UltraWinSchedule.Owner unassignedOwner)
        {
            Infragistics.Win.UltraWinSchedule.Outlook2007ColorSchemeCollection collection = this.ultraCalendarLook1.Outlook2007ColorSchemes;
            collection.DisallowAutoAssignment(collection.BaseColorBlue);
            collection.DisallowAutoAssignment(collection.BaseColorBlack);
            unassignedOwner.Outlook2007ColorScheme = collection.DefaultScheme;
        }

        #region Event Handlers

        /// <summary>
        /// Checks the menu button matching the global Office2007 colour scheme; any scheme other
        /// than Blue or Silver maps to Black. These three buttons share the "ViewStyle" option set,
        /// so checking one also unchecks the Office2003 and VisualStudio2005 entries.
        /// </summary>
        private void UpdateOffice2007ColorSchemeState()
        {
            if (Infragistics.Win.Office2007ColorTable.ColorScheme == Infragistics.Win.Office2007ColorScheme.Blue)
                ((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["ViewStyle_Office2007_Blue"]).Checked = true;
            else if (Infragistics.Win.Office2007ColorTable.ColorScheme == Infragistics.Win.Office2007ColorScheme.Silver)
                ((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["ViewStyle_Office2007_Silver"]).Checked = true;
            else
                ((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["ViewStyle_Office2007_Black"]).Checked = true;
        }

        //
        // Toolbar Button clicks
        //
        private void ultraToolbarsManager1_ToolClick(object sender, ToolClickEventArgs e)
        {
            // A call that arrives while an earlier call is still running returns here, so state
            // changes made inside this handler cannot start a second dispatch; the finally block
            // below always clears the flag.
            if (isInToolClick)
                return;

            try
            {
                isInToolClick = true;

                Infragistics.Win.UltraWinSchedule.Day activeDay = ultraCalendarInfo1.ActiveDay;

                // The date the Day/WorkWeek/Week/Month and Add cases work from: the active day, or
                // today when none is set.
                System.DateTime selectedDate = activeDay != null ? activeDay.Date : System.DateTime.Today;

                switch (e.Tool.Key)
                {
                    // Moves the active day to today and selects today's work week if WorkWeek is
                    // checked, otherwise today alone; the visible view is left as it is.
                    case "Today":
                        //
                        // see what we are currently viewing and set back
                        // to today on whatever that level is
                        //
                        activeDay = ultraCalendarInfo1.GetDay(System.DateTime.Today, true);
                        ultraCalendarInfo1.ActiveDay = activeDay;

                        if (((Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["WorkWeek"]).Checked )
                            SelectWorkWeek(System.DateTime.Today, true);
                        else
                            SelectActiveDay(true);
                        break;

                    case "Day":
                    case "WorkWeek":
                    case "Week":
                    case "Month":

                        // Returning inside try still runs the finally block, so isInToolClick is
                        // cleared.
                        if (this.suspendStateButtonProcessing)
                            return;

                        // Hiding every view first means the ShowScheduleControl call below is
                        // never skipped by its already-visible check.
                        ShowScheduleControl(null);
                        // Day and WorkWeek share the day view and differ only in which days go
                        // into the alternate selection.
                        if (e.Tool.Key == "Day" || e.Tool.Key == "WorkWeek")
                        {
                            // we are going into a Day based view, so set the selected days
                            //
                            if (e.Tool.Key == "WorkWeek")
                                SelectWorkWeek(selectedDate, true);
                            else
                                SelectActiveDay(true);

                            ShowScheduleControl(this.ultraDayView1);
                        }
                        else 
                        {													
                            // The primary selection is reset to one day before the week or month
                            // view is shown.
                            SelectActiveDay(false);

                            if (e.Tool.Key == "Week")
                            {
                                // we are going into a Week based view, so set the selected days
                                //
                                SelectFullWeek(selectedDate, true);
                                ShowScheduleControl(this.ultraWeekView1);
                            }
                            else if (e.Tool.Key == "Month")
                            {
                                // In Office2007 the whole month is selected and the view shows
                                // exactly the week rows it spans; other styles reset VisibleWeeks
                                // and leave the alternate selection as it is.
                                if (ViewStyle.Office2007 == this.ViewStyle)
                                    ultraMonthViewSingle1.VisibleWeeks = this.SelectFullMonth(selectedDate, true);
                                else
                                    ultraMonthViewSingle1.ResetVisibleWeeks();

                                ultraMonthViewSingle1.Dock = DockStyle.Fill;
                                ShowScheduleControl(this.ultraMonthViewSingle1);
                            }
                        }
                        break;

                    case "menuMain_File_Exit":
                        this.Close();
                        break;

                    case "Color":
                        // The dialog edits the shared look. A form shown with ShowDialog is not
                        // disposed when it closes, so it is disposed here.
                        frmCalendarColoring coloring = new frmCalendarColoring(this.ultraCalendarLook1);

                        coloring.ShowDialog(this);
                        coloring.Dispose();
                        break;

                    case "AddAppointment":
                    case "AddNote":
                        // Defaults to a zero-length span on selectedDate, which is what is used
                        // when no view is visible; owner then stays null.
                        System.DateTime startDateTime = selectedDate;
                        System.DateTime endDateTime = selectedDate;
                        bool isAllDayEvent = false;
                        Owner owner = null;

                        if (ultraDayView1.Visible)
                        {
                            // When whole days are selected in the day view, an all-day item spans
                            // the first to last selected day; otherwise the selected time slot
                            // range gives exact start and end times.
                            if (ultraDayView1.SelectedVisibleDays.Count > 0)
                            {
                                startDateTime = ultraDayView1.SelectedVisibleDays[0].Date;
                                endDateTime = ultraDayView1.SelectedVisibleDays[ultraDayView1.SelectedVisibleDays.Count - 1].Date;
                                isAllDayEvent = true;
                            }
                            else
                            {
                                startDateTime = ultraDayView1.SelectedTimeSlotRange.StartDateTime;
                                endDateTime = ultraDayView1.SelectedTimeSlotRange.EndDateTime;
                                isAllDayEvent = false;
                            }

                            owner = ultraDayView1.ActiveOwner;
                        }
                        else if (ultraWeekView1.Visible)
                        {
                            // The week and month views only supply the active day and their active
                            // owner.
                            startDateTime = selectedDate;
                            endDateTime = selectedDate;
                            owner = ultraWeekView1.ActiveOwner;
                        }
                        else if (ultraMonthViewSingle1.Visible)
                        {
                            startDateTime = selectedDate;
                            endDateTime = selectedDate;
                            owner = ultraMonthViewSingle1.ActiveOwner;
                        }

                        // The new appointment takes the owner and all-day flag found above; a note
                        // uses only the start time and owner.
                        if (e.Tool.Key == "AddAppointment")
                        {
                            Infragistics.Win.UltraWinSchedule.Appointment appt = ultraCalendarInfo1.Appointments.Add(startDateTime, endDateTime, Strings.NewAppointment);
                            appt.Owner = owner;
                            appt.AllDayEvent = isAllDayEvent;
                        }
                        else
                            ultraCalendarInfo1.Notes.Add(startDateTime, Strings.NewNote).Owner = owner;
                        break;

                    case "AddOwner":
                        // The dialog adds the owner through the shared info and look; NewOwner is
                        // null when none was created, and only a new owner is passed on to the
                        // calendar pane.
                        frmAddOwner owners = new frmAddOwner();
                        Infragistics.Win.UltraWinSchedule.Owner newOwner = null;

                        owners.ShowMe(ultraCalendarInfo1, ultraCalendarLook1);
                        newOwner = owners.NewOwner;
                        // Check to see if a new owner was created, and if so then refresh which users are checked/visible
                        if (null != newOwner)
                            calendarPane1.AddOwnerCheckBoxHelper(newOwner);

                        break;

                    case "Print":
                        // The print document is bound again on each print and covers the first
                        // alternate range's start to the last range's end, so it expects at least
                        // one alternate range; Load and every selection helper leave one in place.
                        this.ultraSchedulePrintDocument1.CalendarInfo = this.ultraCalendarInfo1;
                        this.ultraSchedulePrintDocument1.CalendarLook = this.ultraCalendarLook1;

                        this.ultraSchedulePrintDocument1.PrintRange = SchedulePrintRange.Specified;

                        Infragistics.Win.UltraWinSchedule.SelectedDateRanges adr = ultraCalendarInfo1.AlternateSelectedDateRanges;

                        this.ultraSchedulePrintDocument1.StartDate = adr[0].StartDate;
                        this.ultraSchedulePrintDocument1.EndDate = adr[adr.Count - 1].EndDate;

                        // The print style follows the visible view; if none is visible, the style
                        // keeps its previous value.
                        if (this.ultraDayView1.Visible)
                            this.ultraSchedulePrintDocument1.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.Day;
                        else if (this.ultraWeekView1.Visible)
                            this.ultraSchedulePrintDocument1.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.Week;
                        else if (this.ultraMonthViewSingle1.Visible)
                            this.ultraSchedulePrintDocument1.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.Month;

                        printPreviewDialog1.Document = this.ultraSchedulePrintDocument1;
                        printPreviewDialog1.ShowDialog(this);

                        break;

                        // view style selector
                    case "ViewStyle_Office2003":
                        // Each entry goes through the ViewStyle setter, which restyles every
                        // control.
                        this.ViewStyle = ViewStyle.Office2003;
                        break;
                    case "ViewStyle_VisualStudio2005":
                        this.ViewStyle = ViewStyle.VisualStudio2005;
                        break;
                    case "ViewStyle_Office2007_Blue":
                        // The three Office2007 entries differ only in the global colour scheme,
                        // which is set before the Office2007 view style is applied.
                        Infragistics.Win.Office2007ColorTable.ColorScheme = Infragistics.Win.Office2007ColorScheme.Blue;
                        this.ViewStyle = ViewStyle.Office2007;
                        break;
                    case "ViewStyle_Office2007_Black":
                        Infragistics.Win.Office2007ColorTable.ColorScheme = Infragistics.Win.Office2007ColorScheme.Black;
                        this.ViewStyle = ViewStyle.Office2007;
                        break;
                    case "ViewStyle_Office2007_Silver":
                        Infragistics.Win.Office2007ColorTable.ColorScheme = Infragistics.Win.Office2007ColorScheme.Silver;
                        this.ViewStyle = ViewStyle.Office2007;
                        break;
                }
            }
            finally
            {
                // Cleared in finally so an exception in any case cannot leave later clicks
                // ignored.
                isInToolClick = false;
            }
        }

        /// <summary>
        /// Selects the Calendar group, seeds both selections with today, shows the day view and its
        /// header text, removes the other groups' containers, and subscribes to theme, scheme,
        /// navigator and navigation-pane events.
        /// </summary>
        private void frmMain_Load(object sender, EventArgs e)
        {
            // Calendar is the only group the SelectedGroupChanging handler lets through.
            ultraExplorerBar1.SelectedGroup = this.ultraExplorerBar1.Groups["Calendar"];

            //
            // Clear all of the existing ranges ...
            //
            this.ultraCalendarInfo1.SelectedDateRanges.Clear();
            // Both collections start as today alone, so the print range and header text have a
            // range to read.
            this.ultraCalendarInfo1.AlternateSelectedDateRanges.Clear();

            //
            // and add the proper selected date ranges ...
            //
            this.ultraCalendarInfo1.SelectedDateRanges.Add(System.DateTime.Today);
            this.ultraCalendarInfo1.AlternateSelectedDateRanges.Add(System.DateTime.Today);

            
            // ShowScheduleControl only toggles Visible, so each view must already fill the panel
            // when it is shown.
            ultraDayView1.Dock = System.Windows.Forms.DockStyle.Fill;
            ultraWeekView1.Dock = System.Windows.Forms.DockStyle.Fill;
            ultraMonthViewSingle1.Dock = System.Windows.Forms.DockStyle.Fill;


            // Showing the day view sets lastScheduleControlDisplayed, which UpdateDateRangeText
            // checks to choose its format.
            ShowScheduleControl(this.ultraDayView1);
            this.UpdateDateRangeText();

            // Walks backwards so removing a control does not shift the indexes still to be
            // visited; only the container holding the calendar pane is kept.
            for (int i = this.ultraExplorerBar1.Controls.Count - 1; i >= 0; i--)
            {
                if (this.ultraExplorerBar1.Controls[i] != this.ultraExplorerBarContainerControl1)
                {
                    this.ultraExplorerBar1.Controls.Remove(this.ultraExplorerBar1.Controls[i]);
                }
            }

            // Both events share one handler; it tells them apart by the sender.
            Infragistics.Win.XPThemes.ThemeChanged += new EventHandler(OnThemeOrSchemeChanged);
            Infragistics.Win.Office2007ColorTable.ColorSchemeChanged += new EventHandler(OnThemeOrSchemeChanged);
            // Checks the Blue, Silver or Black menu entry that matches the scheme in effect at
            // startup.
            this.UpdateOffice2007ColorSchemeState();

            // The navigator's clicks are subscribed here rather than in the designer.
            outlook2007Navigator1.ButtonClick += new ButtonClickHandler(OnOutlook2007NavigatorButtonClick);

            // With this mode, expanding or collapsing the pane raises the two events below, which
            // resize the pane's parent.
            ultraExplorerBar1.NavigationPaneExpansionMode = NavigationPaneExpansionMode.OnButtonClickOrSizeChanged;
            ultraExplorerBar1.NavigationPaneExpanding += new NavigationPaneExpandingEventHandler(ultraExplorerBar1_NavigationPaneExpanding);
            ultraExplorerBar1.NavigationPaneCollapsing += new NavigationPaneCollapsingEventHandler(ultraExplorerBar1_NavigationPaneCollapsing);
        }

        /// <summary>
        /// The expanding and collapsing arguments share a base type, so both handlers forward to
        /// one method.
        /// </summary>
        private void ultraExplorerBar1_NavigationPaneExpanding(object sender, NavigationPaneExpandingEventArgs e)
        {
            UltraExplorerBar ultraExplorerBar = sender as UltraExplorerBar;
            this.OnExplorerBarNavigationPaneExpandedStateChanging(ultraExplorerBar, e);
        }

        private void ultraExplorerBar1_NavigationPaneCollapsing(object sender, NavigationPaneCollapsingEventArgs e)
        {
            UltraExplorerBar ultraExplorerBar = sender as UltraExplorerBar;
            this.OnExplorerBarNavigationPaneExpandedStateChanging(ultraExplorerBar, e);

        }

        /// <summary>
        /// Only an explorer bar that fills its parent resizes that parent, setting its width to the
        /// pane's preferred width; a null bar or another dock style does nothing.
        /// </summary>
        private void OnExplorerBarNavigationPaneExpandedStateChanging(UltraExplorerBar explorerBar, NavigationPaneExpandedStateChangingEventArgsBase e)
        {
            if (null == explorerBar || explorerBar.Dock != DockStyle.Fill)
                return;

            Control parentControl = explorerBar.Parent;

            if (null != parentControl)
                parentControl.Width = e.PreferredWidth;
        }

        /// <summary>
        /// Updates the header title, the visible content and the calendar toolbar for the newly
        /// selected group, then copies the group's header image to the header label and sets the
        /// form caption.
        /// </summary>
        private void ultraExplorerBar1_SelectedGroupChanged(object sender, GroupEventArgs e)
        {
            if (null == e.Group)
                return;

            this.ultraHeaderLabel1.Title = e.Group.Text;

            switch (e.Group.Key)
            {
                case "Contacts":
                case "Mail":
                case "Tasks":
                case "Notes":
                    // Other groups get an empty description, the placeholder label filling the
                    // panel, no schedule view and no calendar toolbar.
                    this.ultraHeaderLabel1.Description = string.Empty;

                    this.lblToBeDone.Dock = DockStyle.Fill;
                    this.lblToBeDone.Visible = true;
                    this.ShowScheduleControl(null);
                    this.ultraToolbarsManager1.Toolbars["tlbCalendar"].Visible = false;
                    break;
                case "Calendar":
                    // Restores the cached range text and the last view; if no view has been shown
                    // yet, ShowScheduleControl(null) leaves them all hidden.
                    this.ultraHeaderLabel1.Description = this.DateRangeText;

                    this.lblToBeDone.Visible = false;
                    this.ShowScheduleControl(this.lastScheduleControlDisplayed);
                    this.ultraToolbarsManager1.Toolbars["tlbCalendar"].Visible = true;
                    break;
            }

            // Only the Image flag is requested, so resolving fills just the group's effective
            // header image, which the designer sets per group.
            AppearanceData appearance = new AppearanceData();
            AppearancePropFlags requestedProps = AppearancePropFlags.Image;
            e.Group.ResolveHeaderAppearance(ref appearance, ref requestedProps);
            this.ultraHeaderLabel1.Image = appearance.Image as System.Drawing.Image;

            this.Text = e.Group.Text + " - " + APP_TITLE;
        }

        /// <summary>
        /// Any single-day pick in the calendar pane shows the day view; the selection itself is
        /// already in the shared calendar info.
        /// </summary>
        private void calendarPane1_DaySelected(object sender, EventArgs e)
        {
            ShowScheduleControl(this.ultraDayView1);
        }

        /// <summary>
        /// Reads the alternate selection: exactly seven days shows the week view, anything else
        /// shows the month view with one row per seven days spanned. The day after the first
        /// selected day is scrolled into view and becomes the single primary selection.
        /// </summary>
        private void calendarPane1_WeekSelected(object sender, EventArgs e)
        {
            try
            {
                this.suspendAutoSelect = true;
                Infragistics.Win.UltraWinSchedule.SelectedDateRanges selectedDateRanges = this.ultraCalendarInfo1.AlternateSelectedDateRanges;
                int selectedDaysCount = selectedDateRanges.SelectedDaysCount;

                System.DateTime startDate = selectedDateRanges[0].StartDate;
                System.DateTime oldSelAdj = startDate.AddDays(1);
                System.DateTime endDate = selectedDateRanges[selectedDateRanges.Count - 1].EndDate;


                if (selectedDaysCount == 7)
                {
                    ShowScheduleControl(this.ultraWeekView1);
                    this.ultraWeekView1.ScrollDayIntoView(oldSelAdj);
                    this.ultraCalendarInfo1.SelectedDateRanges.Clear();
                    this.ultraCalendarInfo1.SelectedDateRanges.Add(oldSelAdj);
                }
                else
                {
                    ShowScheduleControl(this.ultraMonthViewSingle1);
                    this.ultraMonthViewSingle1.ScrollDayIntoView(oldSelAdj, true);
                    this.ultraCalendarInfo1.SelectedDateRanges.Clear();
                    this.ultraCalendarInfo1.SelectedDateRanges.Add(oldSelAdj);

                    //
                    // Set the VisibleWeeks property based upon what has been selected in the calendar/monthview
                    //
                    int totalDaysInselection = (int)endDate.Subtract(startDate).TotalDays + 1;
                    // The span runs from the first range's start to the last range's end,
                    // inclusive, and integer division drops a partial week: 35 days gives 5 rows,
                    // 38 days also gives 5.
                    this.ultraMonthViewSingle1.VisibleWeeks = totalDaysInselection / 7;
                }

                
            }
            finally
            {
                // Cleared in finally so later user scrolls are handled again; in Office2007 the
                // navigator leaves work-week mode because a week or month pick is not a work week.
                this.suspendAutoSelect = false;

                if (this.ViewStyle == ViewStyle.Office2007)
                    this.outlook2007Navigator1.ShowWorkWeek = false;
            }
        }

        /// <summary>
        /// Paired with EndUpdate in calendarPane1_EndDateSelection, so the day view redraws once
        /// after the pane finishes a selection rather than at each step.
        /// </summary>
        private void calendarPane1_BeginDateSelection(object sender, EventArgs e)
        {
            this.ultraDayView1.BeginUpdate();
        }

        private void calendarPane1_EndDateSelection(object sender, EventArgs e)
        {
            // Ends the update begun in calendarPane1_BeginDateSelection, moves focus to the
            // visible view, and rewrites the header text for the new selection.
            this.ultraDayView1.EndUpdate();

            if (this.ultraDayView1.Visible)
                this.ultraDayView1.Select();
            else if (this.ultraWeekView1.Visible)
                this.ultraWeekView1.Select();
            else if (this.ultraMonthViewSingle1.Visible)
                this.ultraMonthViewSingle1.Select();

            this.UpdateDateRangeText();
        }

        /// <summary>
        /// Two independent checks. A change to the owners collection, or to an owner's index, sets
        /// grouping: exactly one visible owner merges, any other count shows owners separately. A
        /// change to the alternate selection updates the navigator in Office2007 and the header
        /// text in the other styles.
        /// </summary>
        private void ultraCalendarInfo1_CalendarInfoChanged(object sender, Infragistics.Win.UltraWinSchedule.CalendarInfoChangedEventArgs e)
        {
            // Show the owners separately when more than one owner is visible.
            if (e.PropChangeInfo.FindSource(typeof(OwnersCollection)) != null || 
                e.PropChangeInfo.FindSource(typeof(Owner)) != null &&  
                    e.PropChangeInfo.FindPropId(Infragistics.Win.UltraWinSchedule.PropertyIds.Index) != null)
            {
                if (this.ultraCalendarInfo1.VisibleOwners.Count == 1)
                {
                    this.ultraDayView1.GroupingStyle = Infragistics.Win.UltraWinSchedule.DayViewGroupingStyle.NoGrouping;
                    this.ultraWeekView1.OwnerDisplayStyle = Infragistics.Win.UltraWinSchedule.OwnerDisplayStyle.Merged;
                    this.ultraMonthViewSingle1.OwnerDisplayStyle = Infragistics.Win.UltraWinSchedule.OwnerDisplayStyle.Merged;
                }
                else
                {
                    this.ultraDayView1.GroupingStyle = Infragistics.Win.UltraWinSchedule.DayViewGroupingStyle.DateWithinOwner;
                    this.ultraWeekView1.OwnerDisplayStyle = Infragistics.Win.UltraWinSchedule.OwnerDisplayStyle.Separate;
                    this.ultraMonthViewSingle1.OwnerDisplayStyle = Infragistics.Win.UltraWinSchedule.OwnerDisplayStyle.Separate;
                }
            }

            // PropId can hold other types, so it is type-checked before the cast and comparison.
            if (e.PropChangeInfo.PropId is Infragistics.Win.UltraWinSchedule.PropertyIds &&
                ((Infragistics.Win.UltraWinSchedule.PropertyIds)e.PropChangeInfo.PropId) == Infragistics.Win.UltraWinSchedule.PropertyIds.AlternateSelectedDateRanges)
            {
                if (ViewStyle.Office2007 == this.ViewStyle)
                    // AlternateSelectedDateRanges collection is available as a property in the calendarInfo.
                    // 
                    this.outlook2007Navigator1.OnSelectedDaysChanged(this.ultraCalendarInfo1, this.ultraCalendarInfo1.AlternateSelectedDateRanges);
                else
                    this.UpdateDateRangeText();
            }
        }

        /// <summary>
        /// Handles only scrolls made while the week view has focus and no programmatic scroll is in
        /// progress. The primary selection moves by the exact number of days scrolled; the
        /// alternate selection moves by its own length, forward when the offset is positive and
        /// backward otherwise. Example: a 7-day scroll forward with one alternate day moves the
        /// primary by 7 and the alternate by 1.
        /// </summary>
        private void ultraWeekView1_AfterScroll(object sender, AfterScrollEventArgs e)
        {
            // Check the focus before scrolling.
            // 
            UltraWeekView weekView = sender as UltraWeekView;
            if (this.suspendAutoSelect || !weekView.Focused)
                return;

            //
            // We need to implement the remembering of what dates previously where highlighted in the 
            // month view date range selector.
            //
            if (this.ultraWeekView1.Tag is System.DateTime)
            {
                System.DateTime lastFirstVisibleDay = (System.DateTime)this.ultraWeekView1.Tag;
                int daysOffset = (int)this.ultraWeekView1.FirstVisibleDay.Date.Subtract(lastFirstVisibleDay).TotalDays;

                this.OffsetSelection(this.ultraCalendarInfo1.SelectedDateRanges, daysOffset);
                int multiplier = daysOffset > 0 ? 1 : -1;
                this.OffsetSelection(this.ultraCalendarInfo1.AlternateSelectedDateRanges, this.ultraCalendarInfo1.AlternateSelectedDateRanges.SelectedDaysCount * multiplier);
            }
        }

        /// <summary>
        /// Saves the first visible day so AfterScroll can work out how far the view moved.
        /// </summary>
        private void ultraWeekView1_BeforeScroll(object sender, BeforeScrollEventArgs e)
        {
            //
            // We need to implement the remembering of what dates previously where highlighted in the 
            // month view date range selector.
            //
            this.ultraWeekView1.Tag = this.ultraWeekView1.FirstVisibleDay.Date;
        }

        /// <summary>
        /// Saves the first visible day so the month view's AfterScroll can work out how far the
        /// view moved.
        /// </summary>
        private void ultraMonthViewSingle1_BeforeScroll(object sender, BeforeScrollEventArgs e)
        {
            //
            // We need to implement the remembering of what dates previously where highlighted in the 
            // month view date range selector.
            //
            this.ultraMonthViewSingle1.Tag = this.ultraMonthViewSingle1.FirstVisibleDay.Date;
        }

        /// <summary>
        /// Like the week view handler, but both collections move by the same scrolled offset.
        /// </summary>
        private void ultraMonthViewSingle1_AfterScroll(object sender, AfterScrollEventArgs e)
        {
            // Check the focus before scrolling.
            // 
            UltraMonthViewSingle monthView = sender as UltraMonthViewSingle;
            if (this.suspendAutoSelect || !monthView.Focused)
                return;

            //
            // We need to implement the remembering of what dates previously where highlighted in the 
            // month view date range selector.
            //
            if (this.ultraMonthViewSingle1.Tag is System.DateTime)
            {
                System.DateTime lastFirstVisibleDay = (System.DateTime)this.ultraMonthViewSingle1.Tag;
                int daysOffset = (int)this.ultraMonthViewSingle1.FirstVisibleDay.Date.Subtract(lastFirstVisibleDay).TotalDays;

                this.OffsetSelection(this.ultraCalendarInfo1.SelectedDateRanges, daysOffset);
                this.OffsetSelection(this.ultraCalendarInfo1.AlternateSelectedDateRanges, daysOffset);
            }
        }

        /// <summary>
        /// Cancels selecting any group other than Calendar, so the navigation pane stays on it; a
        /// null group is allowed through.
        /// </summary>
        private void ultraExplorerBar1_SelectedGroupChanging(object sender, CancelableGroupEventArgs e)
        {
            if (null != e.Group && e.Group.Key != "Calendar")
                e.Cancel = true;
        }

        /// <summary>
        /// The Blue/Silver/Black check is synced only when the sender is the Office2007 colour
        /// table; appearances are refreshed for either event.
        /// </summary>
        private void OnThemeOrSchemeChanged(object sender, EventArgs e)
        {
            if (sender is Infragistics.Win.Office2007ColorTable)
                this.UpdateOffice2007ColorSchemeState();

            this.RefreshAppearances();
        }

        /// <summary>
        /// Keeps all three views inside BeginUpdate/EndUpdate while the action runs, then in
        /// finally moves the active day to the first selected date, except for the month actions,
        /// and ends the updates.
        /// </summary>
        void OnOutlook2007NavigatorButtonClick(object sender, ButtonClickEventArgs e)
        {
            Infragistics.Win.UltraWinSchedule.SelectedDateRanges selRangesTemp =
                this.ultraCalendarInfo1.AlternateSelectedDateRanges;
            Outlook2007NavigatorAction action = e.Action;
            try
            {
                this.ultraDayView1.BeginUpdate();
                this.ultraWeekView1.BeginUpdate();
                this.ultraMonthViewSingle1.BeginUpdate();
                switch (action)
                {
                    case Outlook2007NavigatorAction.NavigateLeftDay:
                    case Outlook2007NavigatorAction.NavigateRightDay:
                        {
                            // Moves by the current selection length, so a 5-day work week steps by
                            // 5 days and a single day by 1.
                            int day = action == Outlook2007NavigatorAction.NavigateLeftDay ? -1 : 1;
                            // Offset by the number of currently selected days.
                            // 
                            int selDays = selRangesTemp.SelectedDaysCount;

                            this.OffsetSelection(selRangesTemp, selDays * day);
                            break;
                        }
                    case Outlook2007NavigatorAction.NavigateLeftWeek:
                    case Outlook2007NavigatorAction.NavigateRightWeek:
                        {
                            int week = action == Outlook2007NavigatorAction.NavigateLeftWeek ? -1 : 1;
                            // Offset by a whole week.
                            // 
                            int selDays = 7;

                            // Week steps always move by 7 days, whatever the selection length.
                            this.OffsetSelection(selRangesTemp, week * selDays);

                            break;
                        }
                    case Outlook2007NavigatorAction.NavigateLeftMonth:
                    case Outlook2007NavigatorAction.NavigateRightMonth:
                        {
                            // Steps from the active day, which SelectFullMonth keeps on the first
                            // of the month; AddMonths clamps the day to the target month's length.
                            System.DateTime selectedDate = this.ultraCalendarInfo1.ActiveDay.Date;
                            int monthsToAdd = action == Outlook2007NavigatorAction.NavigateLeftMonth ? -1 : 1;

                            System.DateTime updatedSelectedDate = selectedDate.AddMonths(monthsToAdd);

                            int totalWeeks = this.SelectFullMonth(updatedSelectedDate, true);
                            this.ultraMonthViewSingle1.VisibleWeeks = totalWeeks;
                            this.ultraMonthViewSingle1.ScrollDayIntoView(updatedSelectedDate, true);
                        }
                        break;

                    case Outlook2007NavigatorAction.ShowDay:
                        Infragistics.Win.UltraWinToolbars.ToolBase dayButton = this.ultraToolbarsManager1.Tools["Day"];
                        // The Show actions reuse the toolbar handler with synthesized arguments,
                        // so the navigator and toolbar share one path; the date buttons are hidden
                        // in Office2007 but still exist in Tools.
                        ultraToolbarsManager1_ToolClick(null, new ToolClickEventArgs(dayButton, null as Infragistics.Win.UltraWinToolbars.ListToolItem));
                        break;

                    case Outlook2007NavigatorAction.ShowWorkWeek:
                        Infragistics.Win.UltraWinToolbars.ToolBase workWeekButton = this.ultraToolbarsManager1.Tools["WorkWeek"];
                        ultraToolbarsManager1_ToolClick(null, new ToolClickEventArgs(workWeekButton, null as Infragistics.Win.UltraWinToolbars.ListToolItem));
                        break;

                    case Outlook2007NavigatorAction.ShowWeek:
                        Infragistics.Win.UltraWinToolbars.ToolBase weekButton = this.ultraToolbarsManager1.Tools["Week"];
                        ultraToolbarsManager1_ToolClick(null, new ToolClickEventArgs(weekButton, null as Infragistics.Win.UltraWinToolbars.ListToolItem));
                        break;

                    case Outlook2007NavigatorAction.ShowMonth:
                        Infragistics.Win.UltraWinToolbars.ToolBase monthButton = this.ultraToolbarsManager1.Tools["Month"];
                        ultraToolbarsManager1_ToolClick(null, new ToolClickEventArgs(monthButton, null as Infragistics.Win.UltraWinToolbars.ListToolItem));
                        break;

                    case Outlook2007NavigatorAction.ShowSingleWeekDenseMode:
                    case Outlook2007NavigatorAction.ShowSingleWeekMediumMode:
                        // switch between the two different states
                        ActivityDisplayStyleEnum style = action == Outlook2007NavigatorAction.ShowSingleWeekMediumMode ?
                            ActivityDisplayStyleEnum.All : ActivityDisplayStyleEnum.None;

                        this.ultraWeekView1.ActivityDisplayStyle = style;
                        this.ultraMonthViewSingle1.ActivityDisplayStyle = style;
                        break;
                }
            }
            finally
            {
                // Activate the first selected day.
                // 
                if ( action != Outlook2007NavigatorAction.NavigateLeftMonth && action != Outlook2007NavigatorAction.NavigateRightMonth &&
                    action != Outlook2007NavigatorAction.ShowMonth && selRangesTemp.Count > 0 )
                {
                    // selRangesTemp is the live alternate collection, so this sees changes made by
                    // the nested tool click; month actions are skipped because SelectFullMonth has
                    // already set the active day.
                    System.DateTime firstSelDate = selRangesTemp[0].StartDate;
                    this.ultraCalendarInfo1.ActiveDay = this.ultraCalendarInfo1.GetDay( firstSelDate, true );
                }
                
                // Ended in finally so each BeginUpdate above is matched even if an action throws.
                this.ultraDayView1.EndUpdate();
                this.ultraWeekView1.EndUpdate();
                this.ultraMonthViewSingle1.EndUpdate();
            }
        }

        #endregion // Event Handlers

    }
}
