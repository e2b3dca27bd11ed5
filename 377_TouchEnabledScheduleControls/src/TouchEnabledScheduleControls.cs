namespace TouchEnabledScheduleControls
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Windows.Forms;
    using Infragistics.Extension;
    using Infragistics.Win.Misc;
    using Infragistics.Win.UltraWinTabControl;
    using Infragistics.Win.UltraWinSchedule;
    using Infragistics.Win;
    using Infragistics.Win.UltraMessageBox;

    /// <summary>
    /// This sample shows how to use Touch-enabled scroll behaviors with scheduling controls.
    /// </summary>
    /// <remarks>
    /// <para class="body">The sample demonstrates scrolling using the swipe gesture as well as tapping inertia.</para>
    /// <para class="body">You can disable this feature by clicking the Touch Mode button, on the right panel.</para>
    /// <para class="body">When the Touch Mode is off, then the normal scroll behavior is used which requires using the scrollbars.</para>
    /// </remarks>
    public partial class TouchEnabledScheduleControls : Form
    {
        #region Private Variables

        // Alert info
        private UltraDesktopAlertShowWindowInfo windowInfo;

        // Message box info
        private UltraMessageBoxInfo messageinfo;

        // Appointment
        private Appointment appointment;
        #endregion Private Variables

        #region Constructor

        /// <summary>
        /// Constructor.
        /// </summary>
        public TouchEnabledScheduleControls()
        {
            this.InitializeComponent();

            // Attach form load event
            this.Load += new EventHandler(this.Form1Load);
        }

        #endregion Constructor

        #region Event Handlers

        /// <summary>
        /// Handles the form load event.
        /// </summary>
        /// <param name="sender">Parameter not used.</param>
        /// <param name="e">Parameter not used.</param>
        private void Form1Load(object sender, EventArgs e)
        {
            this.InitializeForm();
            // Order matters. InitializeCalendarViews runs after this call and sets the DayView
            // GroupingStyle to OwnerWithinDate, which replaces the DateWithinOwner value set in
            // AddCalendarOwners. Swapping these two calls leaves DateWithinOwner in effect.
            this.AddCalendarOwners();
            this.InitializeCalendarViews();
            // This call attaches AlertButtonClicked and DesktopAlertLinkClicked. It runs only from
            // Load, so each handler is attached once.
            this.AddADesktoplertButtons();

            // Add 'click' event handler
            this.btnEnableTouch.Click += new EventHandler(this.BtnEnableTouchClick);

            // Add 'click' event handler
            this.btnShowDesktopAlert.Click += new EventHandler(this.BtnShowDesktopAlertClick);

            // Add 'click' event handler
            this.btnShowMessageBox.Click += new EventHandler(this.BtnShowMessageBoxClick);
        }

        #region Panel Buttons

        #region Enable Touch Button

        /// <summary>
        /// Handles the click event for the enable/disable touch button(s).
        /// </summary>
        /// <param name="sender">Parameter not used.</param>
        /// <param name="e">Parameter not used.</param>
        private void BtnEnableTouchClick(object sender, EventArgs e)
        {
            // Each click flips the provider's state, so the button text names what the next click
            // will do. It shows the disable text while touch is on and the enable text while it is
            // off.
            this.ultraTouchProvider1.Enabled = !this.ultraTouchProvider1.Enabled;
            this.btnEnableTouch.Text = this.ultraTouchProvider1.Enabled ? Properties.Resources.BtnDisableTouch : Properties.Resources.BtnEnableTouch;
        }

        #endregion Enable Touch Button

        #region Alert Button

        /// <summary>
        /// Handles the click event for the show desktop alert button.
        /// </summary>
        /// <param name="sender">Parameter not used.</param>
        /// <param name="e">Parameter not used.</param>
        private void BtnShowDesktopAlertClick(object sender, EventArgs e)
        {
            // Instantiate View info
            this.windowInfo = new UltraDesktopAlertShowWindowInfo();

            // Instantiate appointment
            this.appointment = new Appointment(DateTime.Now.AddMinutes(1), DateTime.Now.AddMinutes(6))
            {
                CalendarInfo = this.ultraCalendarInfo1,
                Subject = Properties.Resources.Appointment_Subject,
                Description = Properties.Resources.Appointment_Description,
                Location = Properties.Resources.Appointment_Location,
                Reminder = { Enabled = true }
            };

            // The alert buttons read the appointment back from Data, so without it the click
            // handler finds no Appointment and returns without acting. The appointment starts one
            // minute from now and ends five minutes later, and its reminder is enabled.
            this.windowInfo.Data = this.appointment;

            // Set alert caption
            this.windowInfo.Caption = this.appointment.Subject;

            // Set ScreenPosition so it displays in the middle of the screen
            this.windowInfo.ScreenPosition = ScreenPosition.Center;

            // Display a Pin Button
            this.windowInfo.PinButtonVisible = true;

            // Set text with additional appointment information
            this.windowInfo.Text = Properties.Resources.WindowInfo_StartTime + this.appointment.StartDateTime.ToLongDateString() + " " + this.appointment.StartDateTime.ToShortTimeString() + "\n" +
                                   Properties.Resources.WindowInfo_Location + this.appointment.Location;

            // Add 'BeforeDisplayReminderDialogue' event handler.
            this.ultraCalendarInfo1.BeforeDisplayReminderDialog -= new CancelableAppointmentEventHandler(this.UltraCalendarInfo1BeforeDisplayReminderDialog);
            // Removing the handler before adding it leaves exactly one subscription however often
            // the button is clicked. Without the removal, each click would add another handler,
            // and one reminder would show the alert once per subscription.
            this.ultraCalendarInfo1.BeforeDisplayReminderDialog += new CancelableAppointmentEventHandler(this.UltraCalendarInfo1BeforeDisplayReminderDialog);
        }
        #endregion Alert Button

        #region MessageBox Button

        /// <summary>
        /// Handles the click event for the show messagebox button.
        /// </summary>
        /// <param name="sender">Parameter not used.</param>
        /// <param name="e">Parameter not used.</param>
        private void BtnShowMessageBoxClick(object sender, EventArgs e)
        {
            // Instantiate MessageBoxInfo.
            this.messageinfo = new UltraMessageBoxInfo();

            // Set Properties.
            this.messageinfo.Style = MessageBoxStyle.Default;
            this.messageinfo.Buttons = MessageBoxButtons.OKCancel;
            this.messageinfo.Icon = MessageBoxIcon.Hand;
            // With OKCancel, Button1 is the OK button, so pressing Enter accepts.
            this.messageinfo.DefaultButton = MessageBoxDefaultButton.Button1;

            // Set font bold
            this.messageinfo.ButtonAppearance.FontData.Bold = DefaultableBoolean.True;

            // Set Caption, Header, Text and Footer.
            this.messageinfo.Caption = Properties.Resources.MessageInfo_Caption;
            this.messageinfo.Header = Properties.Resources.MessageInfo_Header;
            this.messageinfo.TextFormatted = Properties.Resources.MessageInfo_Content;

            // Set footer image
            this.messageinfo.FooterAppearance.Image = ResourceManager.GetImage("USA_Flag.png");

            // The footer shows this text next to the image set just above.
            this.messageinfo.FooterFormatted = Properties.Resources.MessageInfo_Footer;

            // Display help button
            this.messageinfo.ShowHelpButton = DefaultableBoolean.True;

            // Set help button info
            HelpInfo helpinfo = new HelpInfo(Properties.Resources.MessageInfo_Help_Button, HelpNavigator.Index);
            // The help button shown above uses this HelpInfo, which opens at the index navigator.
            this.messageinfo.HelpInfo = helpinfo;

            // This alignment is set on the manager, so it applies to every message box the manager
            // shows, not only this one.
            this.ultraMessageBoxManager1.ButtonAlignment = HAlign.Right;

            // Show messagebox
            this.ultraMessageBoxManager1.ShowMessageBox(this.messageinfo);
        }

        #endregion MessageBox Button

        #endregion Panel Buttons

        #region Other Event Handlers

        /// <summary>
        /// Event handler for the displaying notifications.
        /// </summary>
        /// <param name="sender">Sender of this event.</param>
        /// <param name="e">Data associated with this event.</param>
        private void UltraCalendarInfo1BeforeDisplayReminderDialog(object sender, CancelableAppointmentEventArgs e)
        {   
            // Cancel default reminder dialog.
            e.Cancel = true;

            // Display notification.
            this.ultraDesktopAlert1.Show(this.windowInfo);
        }

        /// <summary>
        /// Event handler for when the buttons are clicked in the UltraDesktopAlert.
        /// </summary>
        /// <param name="sender">Sender of this event.</param>
        /// <param name="e">Data associated with this event.</param>
        private void UltraDesktopAlertButtonClicked(object sender, AlertButtonClickedEventArgs e)
        {
            // Data is null or not an Appointment when the window was shown without one. In that
            // case no alert button has any effect.
            var appointment = e.WindowInfo.Data as Appointment;

            if (appointment == null)
            {
                return;
            }

            string key = e.Button.Key;

            // The cases must match the Key strings set in AddADesktoplertButtons. A key with no
            // matching case does nothing.
            switch (key)
            {
                case "OpenButton":
                    {
                        // Open user interface to allow editing
                        this.ultraCalendarInfo1.DisplayAppointmentDialog(appointment);
                        break;
                    }

                // Unlike Dismiss, snoozing keeps the reminder enabled and moves it 15 minutes
                // later.
                case "SnoozeButton":
                    {
                        // Snooze the reminder for 15 minutes
                        appointment.Reminder.Snooze(SnoozeIntervalUnits.Minutes, 15);
                        MessageBox.Show(Properties.Resources.Alert_Snooze_Message);
                        break;
                    }

                // Dismissing disables the reminder instead of postponing it.
                case "DismissButton":
                    {
                        // Dismiss the reminder
                        appointment.Reminder.Enabled = false;
                        MessageBox.Show(Properties.Resources.Alert_Dismiss_Message);
                        break;
                    }
            }
        }

        /// <summary>
        /// Handles the event when the content in the DesktopAlert is clicked.
        /// </summary>
        /// <param name="sender">Sender of this event.</param>
        /// <param name="e">Data associated with this event.</param>
        private void UltraDesktopAlert1DesktopAlertLinkClicked(object sender, DesktopAlertLinkClickedEventArgs e)
        {
            // Open user interface to allow editing
            this.ultraCalendarInfo1.DisplayAppointmentDialog(e.WindowInfo.Data as Appointment ?? this.appointment);
        }
        #endregion Other Event Handlers

        #endregion Event Handlers

        #region Initialization

        /// <summary>
        /// Initialize the form.
        /// </summary>
        public void InitializeForm()
        {
            // Set form caption.
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            // Initialize splitter images and the form icon.
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight);

            // Initialize sample info
            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

        }

        /// <summary>
        /// Initialize the calendar views.
        /// </summary>
        public void InitializeCalendarViews()
        {

            // Group the DayView by owner within each date.
            this.ultraDayView1.GroupingStyle = DayViewGroupingStyle.OwnerWithinDate;

            // Display DayView scroll buttons when appointments are not visible.
            this.ultraDayView1.AllDayEventAreaScrolling = AllDayEventAreaScrolling.Buttons;

            // Initialize WeekView
            this.ultraWeekView1.ShowOwnerHeader = DefaultableBoolean.True;
            this.ultraWeekView1.OwnerDisplayStyle = OwnerDisplayStyle.BoldText;
            // Owner navigation is limited to the owner header set visible two lines above.
            this.ultraWeekView1.OwnerNavigationStyle = OwnerNavigationStyle.OnlyOwnerHeader;

            // Initialize MonthViewSingle
            this.ultraMonthViewSingle1.WeekHeaderDisplayStyle = WeekHeaderDisplayStyle.AbbreviatedName;

            // Initialize MonthViewMulti
            this.ultraMonthViewMulti1.WeekNumbersVisible = true;
            this.ultraMonthViewMulti1.YearScrollButtonsVisible = DefaultableBoolean.True;

            // Initialize CalendarCombo
            this.ultraCalendarCombo1.WeekNumbersVisible = true;
            // These settings mirror the ones applied to the multi-month view, so both show week
            // numbers and year scroll buttons.
            this.ultraCalendarCombo1.YearScrollButtonsVisible = DefaultableBoolean.True;
        }

        /// <summary>
        /// Add owners to the UltraCalendarInfo's Owners collection.
        /// </summary>
        public void AddCalendarOwners()
        {
            // Don't show unassigned appointments.
            this.ultraCalendarInfo1.Owners.UnassignedOwner.Visible = false;

            // Add three owners to the Owners collection.
            this.ultraCalendarInfo1.Owners.Add("OwnerKey1", Properties.Resources.Appointment_Owner_1);
            // The three keys are distinct, and the unassigned owner stays hidden, so only these
            // owners appear.
            this.ultraCalendarInfo1.Owners.Add("OwnerKey2", Properties.Resources.Appointment_Owner_2);
            this.ultraCalendarInfo1.Owners.Add("OwnerKey3", Properties.Resources.Appointment_Owner_3);

            // Show only resource header because now the view is grouped by owners default behavior of the control is also part of a good demonstration of the sample.
            this.ultraDayView1.GroupingStyle = DayViewGroupingStyle.DateWithinOwner;

            // Show 30 minutes time slots for DayView
            this.ultraDayView1.TimeSlotInterval = TimeSlotInterval.ThirtyMinutes;
        }

        /// <summary>
        /// Initialize UltraDesktopAlert buttons.
        /// </summary>
        public void AddADesktoplertButtons()
        {
            // Instantiate UltraDesktopAlertButtons.
            var openButton = new UltraDesktopAlertButton();
            var snoozeButton = new UltraDesktopAlertButton();
            var dismissButton = new UltraDesktopAlertButton();

            // Set button keys
            openButton.Key = "OpenButton";
            // UltraDesktopAlertButtonClicked switches on these keys. Renaming one here without
            // renaming its case there leaves that button doing nothing.
            snoozeButton.Key = "SnoozeButton";
            dismissButton.Key = "DismissButton";

            // Set images.
            openButton.Appearance.Image = ResourceManager.GetImage("Appointment_Open.png");
            snoozeButton.Appearance.Image = ResourceManager.GetImage("Appointment_Snooze.png");
            dismissButton.Appearance.Image = ResourceManager.GetImage("Appointment_Dismiss.png");

            // Set ToolTipTexts.
            openButton.ToolTipText = Properties.Resources.Alert_OpenButton_Tooltip;
            snoozeButton.ToolTipText = Properties.Resources.Alert_SnoozeButton_Tooltip;
            dismissButton.ToolTipText = Properties.Resources.Alert_DismissButton_Tooltip;

            // AddRange to UltraDesktopAlert's AlertButtons
            this.ultraDesktopAlert1.AlertButtons.AddRange(new UltraDesktopAlertButton[] { openButton, snoozeButton, dismissButton });

            // Add AlertButtonClicked Eventhandler.
            this.ultraDesktopAlert1.AlertButtonClicked += new AlertButtonClickedHandler(this.UltraDesktopAlertButtonClicked);

            // Add DesktopAlertLinkClicked event handler.
            this.ultraDesktopAlert1.DesktopAlertLinkClicked += new DesktopAlertLinkClickedHandler(this.UltraDesktopAlert1DesktopAlertLinkClicked);
        }
        #endregion Initialization
    }
}
