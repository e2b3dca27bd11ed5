/*
 * A user control pairs an OutlookDateNavigator with a stack of owner check boxes and a "my
 * calendars" header label. Setting CalendarInfo moves the control's CalendarInfoChanged
 * subscription onto the new instance. When the alternate selected date ranges change, the
 * navigator scrolls to the month of the first range. Each owner check box carries its Owner in
 * Tag, and toggling it sets that owner's Visible. ViewStyle drives the label border and, through
 * RefreshAppearances, the header gradient and the yellow panel colour. AddOwnerCheckBoxHelper
 * reads ViewStyle when called, so owner panels added earlier keep their colours after a style
 * change.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Appearance = Infragistics.Win.Appearance;
using Owner = Infragistics.Win.UltraWinSchedule.Owner;
using Day = Infragistics.Win.UltraWinSchedule.Day;
using Infragistics.Win.UltraWinEditors;

namespace UltraWinSchedule_Outlook_CS
{
	public class OutlookCalendarPane : System.Windows.Forms.UserControl
	{
		private System.Windows.Forms.Panel panel1;
		private System.Windows.Forms.Splitter splitter1;
		private Infragistics.Win.Misc.UltraLabel lblMyCalendars;
		private OutlookDateNavigator ultraMonthViewMulti1;
		private System.Windows.Forms.Panel pnlOwners;
		private System.Windows.Forms.Panel pnlMyCalendar;
        private UltraCheckEditor chkCalendar;

		/// <summary>
		/// Starts as Office2003, so the constructor's ViewStyle assignment leaves the label border
		/// alone and only reruns RefreshAppearances.
		/// </summary>
		private Infragistics.Win.UltraWinSchedule.ViewStyle viewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003;

        public OutlookCalendarPane()
        {
            this.InitializeComponent();

            // The navigator's selection is kept in AlternateSelectedDateRanges, the property
            // OnCalendarInfoChanged watches.
            this.ultraMonthViewMulti1.UseAlternateSelectedDateRanges = true;

            this.RefreshAppearances();

            this.ViewStyle = ViewStyle.Office2003;
        }

        private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(OutlookCalendarPane));
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraMonthViewMulti1 = new OutlookDateNavigator();
            this.splitter1 = new System.Windows.Forms.Splitter();
            this.lblMyCalendars = new Infragistics.Win.Misc.UltraLabel();
            this.pnlOwners = new System.Windows.Forms.Panel();
            this.pnlMyCalendar = new System.Windows.Forms.Panel();
            this.chkCalendar = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).BeginInit();
            this.pnlOwners.SuspendLayout();
            this.pnlMyCalendar.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkCalendar)).BeginInit();
            this.SuspendLayout();
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.ultraMonthViewMulti1);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // ultraMonthViewMulti1
            // 
            resources.ApplyResources(this.ultraMonthViewMulti1, "ultraMonthViewMulti1");
            this.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window;
            this.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1";
            this.ultraMonthViewMulti1.UseAlternateSelectedDateRanges = true;
            // 
            // splitter1
            // 
            resources.ApplyResources(this.splitter1, "splitter1");
            this.splitter1.Name = "splitter1";
            this.splitter1.TabStop = false;
            // 
            // lblMyCalendars
            // 
            resources.ApplyResources(this.lblMyCalendars, "lblMyCalendars");
            this.lblMyCalendars.Name = "lblMyCalendars";
            this.lblMyCalendars.Padding = new System.Drawing.Size(6, 0);
            // 
            // pnlOwners
            // 
            this.pnlOwners.Controls.Add(this.pnlMyCalendar);
            resources.ApplyResources(this.pnlOwners, "pnlOwners");
            this.pnlOwners.Name = "pnlOwners";
            // 
            // pnlMyCalendar
            // 
            this.pnlMyCalendar.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(213)))));
            this.pnlMyCalendar.Controls.Add(this.chkCalendar);
            resources.ApplyResources(this.pnlMyCalendar, "pnlMyCalendar");
            this.pnlMyCalendar.Name = "pnlMyCalendar";
            // 
            // chkCalendar
            // 
            this.chkCalendar.BackColor = System.Drawing.Color.Transparent;
            this.chkCalendar.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkCalendar.Checked = true;
            this.chkCalendar.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkCalendar, "chkCalendar");
            this.chkCalendar.Name = "chkCalendar";
            this.chkCalendar.BeforeCheckStateChanged += new Infragistics.Win.ToggleEditorBase.BeforeCheckStateChangedHandler(this.chkCalendar_BeforeCheckStateChanged);
            // 
            // OutlookCalendarPane
            // 
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.pnlOwners);
            this.Controls.Add(this.lblMyCalendars);
            this.Controls.Add(this.splitter1);
            this.Controls.Add(this.panel1);
            this.Name = "OutlookCalendarPane";
            resources.ApplyResources(this, "$this");
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).EndInit();
            this.pnlOwners.ResumeLayout(false);
            this.pnlMyCalendar.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkCalendar)).EndInit();
            this.ResumeLayout(false);

		}

        public UltraCalendarInfo CalendarInfo 
        {
            get { return this.ultraMonthViewMulti1.CalendarInfo; }
            set
            {
                // Reassigning the same instance is ignored, so the handler is never subscribed
                // twice. The old info is unhooked first so it stops calling OnCalendarInfoChanged
                // after replacement.
                if (value != this.ultraMonthViewMulti1.CalendarInfo)
                {
                    this.ultraMonthViewMulti1.CalendarInfo.CalendarInfoChanged -= new CalendarInfoChangedEventHandler(this.OnCalendarInfoChanged);
                    this.ultraMonthViewMulti1.CalendarInfo = value;
                    this.ultraMonthViewMulti1.CalendarInfo.CalendarInfoChanged += new CalendarInfoChangedEventHandler(this.OnCalendarInfoChanged);
                }
            }
        }

        public UltraCalendarLook CalendarLook 
        { 
            get { return this.ultraMonthViewMulti1.CalendarLook; }
            set { this.ultraMonthViewMulti1.CalendarLook = value; }
        }

        public ViewStyle ViewStyle
        {
            get { return this.viewStyle; }
            set
            {
                if ( value != this.viewStyle )
                {
                    this.viewStyle = value;

                    // Any style other than Office2003 gets a solid outer border.
                    if (this.viewStyle == Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003)
                    {
                        this.lblMyCalendars.BorderStyleOuter = UIElementBorderStyle.None;
                    }
                    else
                    {
                        this.lblMyCalendars.BorderStyleOuter = UIElementBorderStyle.Solid;
                    }
                }
                // This sits outside the change check, so appearances refresh even when the same
                // style is assigned again.
                this.RefreshAppearances();
            }
        }

        #region FireXXX Methods

        public event EventHandler BeginDateSelection = null;
        public event EventHandler EndDateSelection = null;

        public event DaySelectedEventHandler DaySelected = null;
        public event WeekSelectedEventHandler WeekSelected = null;

        /// <summary>
        /// Each Fire method checks for null because an event with no subscribers has no delegate to
        /// call.
        /// </summary>
        internal void FireBeginDateSelection()
        {
            if (this.BeginDateSelection != null)
                this.BeginDateSelection(this, new EventArgs());
        }

        internal void FireEndDateSelection()
        {
            if (this.EndDateSelection != null)
                this.EndDateSelection(this, new EventArgs());
        }
        internal void FireDaySelectedEvent()
        {
            if (this.DaySelected != null)
                this.DaySelected(this, new EventArgs());
        }

        internal void FireWeekSelectedEvent()
        {
            if (this.WeekSelected != null)
                this.WeekSelected(this, new EventArgs());
        }

        #endregion //FireXXX Methods

        /// <summary>
        /// Used to add an owner to the list of owners
        /// </summary>
        public void AddOwnerCheckBoxHelper(Owner owner)
        {
            // Null and unassigned owners get no check box.
            if (owner == null || owner.IsUnassigned)
                return;

			UltraCheckEditor ownerCheckbox = new UltraCheckEditor();
			ownerCheckbox.BackColor = Color.Transparent;
			ownerCheckbox.Location = new Point(16, 1);
			ownerCheckbox.Name = "chk" + owner.Key;
			ownerCheckbox.Size = new Size(144, 16);
			ownerCheckbox.TabIndex = 6;
			ownerCheckbox.Text = owner.Name;
			// The handler is attached before Checked is set, so the initial assignment can raise
			// CheckedChanged. It only writes the owner's own Visible value back.
			ownerCheckbox.CheckedChanged += new EventHandler(this.chk_CheckedChanged);
			ownerCheckbox.Tag = owner;
			ownerCheckbox.Checked = owner.Visible;

			Panel panel2=new Panel();
			// In Office2007 the row takes the base colour of the owner's resolved scheme.
			// Otherwise it uses the working-hour slot colour if one is set, or else the panel's
			// default colour.
			if (this.ViewStyle == Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007)
			{
				Outlook2007ColorScheme scheme = owner.GetResolvedOutlook2007ColorScheme(this.CalendarLook);
				panel2.BackColor = scheme.BaseColor;
			}
			else if (!owner.WorkingHourTimeSlotAppearance.BackColor.IsEmpty) 
			{
				panel2.BackColor = owner.WorkingHourTimeSlotAppearance.BackColor;
			}

			panel2.Controls.AddRange(new Control[]{ownerCheckbox});
			// Dock = Top below overrides this location.
			panel2.Location = new Point(0, this.pnlOwners.Bottom-1);
			panel2.Name = "panel2";
			panel2.Size = new Size(162, 18);
			panel2.TabStop = false;
			pnlOwners.Controls.Add(panel2);
			panel2.Dock = DockStyle.Top;
			// WinForms docks controls nearest the front of the z-order last. Bringing each new
			// Top-docked row to the front therefore stacks it beneath the rows already present.
			panel2.BringToFront();

		}

        /// <summary>
        /// Updates appearances for the pane.
        /// </summary>
        public void RefreshAppearances()
        {
            // Reset on every call, so leaving Office2007 restores the yellow that the Office2007
            // branch replaces with the scheme colour.
            this.pnlMyCalendar.BackColor = Color.FromArgb(255, 255, 213);

            Appearance appearance = new Appearance();

            appearance = new Appearance();
            if (this.viewStyle == ViewStyle.Office2003)
            {
                appearance.BackColor = Office2003Colors.OutlookNavPaneLabelItemGradientLight;
                appearance.BackColor2 = Office2003Colors.OutlookNavPaneLabelItemGradientDark;
            }
            else if (this.viewStyle == ViewStyle.Office2007)
            {
                // The header always uses the default scheme, while owner rows use each owner's
                // resolved scheme.
                Outlook2007ColorScheme scheme = this.CalendarLook.Outlook2007ColorSchemes.DefaultScheme;
				appearance.BackColor =Office2007ColorTable.Colors.OutlookNavPaneCurrentGroupHeaderGradientLight;
                appearance.BackColor2 = Office2007ColorTable.Colors.OutlookNavPaneCurrentGroupHeaderGradientDark;
                appearance.FontData.Bold=DefaultableBoolean.True;
                appearance.ForeColor = Office2007ColorTable.Colors.OutlookNavPaneCurrentGroupHeaderForecolor;
                this.pnlMyCalendar.BackColor = scheme.BaseColor;
            }
            else
            {
                appearance.BackColor = VisualStudio2005ColorTable.Colors.ToolboxItemAreaGradientLight;
                appearance.BackColor2 = VisualStudio2005ColorTable.Colors.ToolboxItemAreaGradientDark;
            }
            
            appearance.BackGradientStyle = GradientStyle.Vertical;
            appearance.TextHAlign = HAlign.Center;
            appearance.TextVAlign = VAlign.Middle;
            // The border colour is the same for every style. It only shows when ViewStyle has set
            // a solid border, which happens only for styles other than Office2003.
            appearance.BorderColor = Office2003Colors.OutlookNavPaneLabelItemGradientDark;

            this.lblMyCalendars.Appearance = appearance;
        }

        private void OnCalendarInfoChanged(object sender, CalendarInfoChangedEventArgs e)
        {
			// PropId is checked for type before the cast, so changes identified by some other id
			// type are skipped.
			if (e.PropChangeInfo.PropId is PropertyIds && ((PropertyIds)e.PropChangeInfo.PropId)==PropertyIds.AlternateSelectedDateRanges)
            {
                SelectedDateRanges selectedDateRanges = this.CalendarInfo.AlternateSelectedDateRanges;

                // get the date of the first selected date range in the list
                if (selectedDateRanges.Count > 0)
                {
                    DateTime time = selectedDateRanges[0].StartDate;

                    Day day = this.CalendarInfo.GetDay(time, true);

                    // ensure that it is visible in the month view
                    this.ultraMonthViewMulti1.EnsureVisible(day.Month);
                }
            }
        }

        #region Event Handling

        /// <summary>
        /// Cancelling while the box is checked keeps the main calendar check box from ever being
        /// cleared.
        /// </summary>
        private void chkCalendar_BeforeCheckStateChanged(object sender, CancelEventArgs e)
        {
            if (sender == this.chkCalendar && this.chkCalendar.Checked)
                e.Cancel = true;
        }

        private void chk_CheckedChanged(object sender, System.EventArgs e)
		{
			// Tag holds the Owner that AddOwnerCheckBoxHelper stored. If it is not an Owner,
			// nothing changes.
			UltraCheckEditor ownerCheckbox = sender as UltraCheckEditor;
			Owner owner = ownerCheckbox.Tag as Owner;
			if (owner != null)
				owner.Visible = ownerCheckbox.Checked;
		}

        #endregion //Event Handling


    }
}
