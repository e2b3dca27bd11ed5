/*
 * Replaces the calendar's built-in reminder dialog for one schedule owner with a desktop alert
 * window that shows the owner name as its caption and the appointment subject and description as
 * its text. The constructor builds the alert's look and button set, then subscribes to the
 * calendar's reminder event and to the alert's link, button, closing and drop-down events. Each
 * shown window carries its appointment in Data, and the button and menu handlers read it back and
 * pass it to ButtonClickHelper, whose result decides whether the window closes. Instances can
 * share one popup menu, whose Tag carries the window that opened it.
 */
using System;
using System.Drawing;
using System.IO;
using System.Reflection;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.Samples
{
    /// <summary>
    /// This class uses an <see cref="UltraDesktopAlert"/> to provide a custom reminder window in response to an appointment reminder notification for the owner and calendar info passed into its constructor.
    /// </summary>
    public class AppointmentReminderDesktopAlert : IDisposable
    {
        #region Private Data

        /// <summary>
        /// Placeholder {0} is the link text and {1} the font weight; FormatLink("Review", true)
        /// yields &lt;a&gt;&lt;span
        /// style="font-weight:bold;"&gt;Review&lt;/span&gt;&lt;br/&gt;&lt;/a&gt;, the span wrapped
        /// in an anchor.
        /// </summary>
        private static readonly string linkFormatString = "<a><span style=\"font-weight:{1};\">{0}</span><br/></a>";
        /// <summary>
        /// Two-line variant: {0} and {1} are the first and second lines, {2} and {3} their colors
        /// as hexadecimal digits placed after #; the first line is forced to normal weight, the
        /// second is styled only by color.
        /// </summary>
        private static readonly string linkFormatStringMultiLine = "<a><span style=\"color:#{2}; font-weight:normal;\">{0}</span><br/><span style=\"color:#{3};\">{1}</span><br/></a>";
        /// <summary>
        /// Snooze length in minutes, used both in the Snooze call and to fill the snooze button's
        /// tooltip.
        /// </summary>
        private static readonly int snoozeInterval = 1;

        private frmMain form;
        private UltraDesktopAlert desktopAlert;
        private Owner scheduleOwner;
        private UltraCalendarLook calendarLook;
        private IconManager iconManager;
        /// <summary>
        /// Loaded lazily by NotifySound, reused for every alert this instance shows, and released
        /// in Dispose.
        /// </summary>
        private Stream notifySound;
        /// <summary>
        /// The value (-1, -1) means no alert has closed yet, so OnReminderDue keeps the alert's
        /// default placement until a real location is cached.
        /// </summary>
        private Point lastLocation = new Point(-1, -1);
        /// <summary>
        /// Counts snoozes done through this instance for any of its appointments; it is only ever
        /// incremented, and OnReminderDue stops offering the snooze button once it reaches 3.
        /// </summary>
        private int snoozeCount;
        /// <summary>
        /// May be null; when set it can be shared between instances, and its Tag holds the alert
        /// window whose drop-down opened it.
        /// </summary>
        private PopupMenuTool popupMenuTool;
        #endregion //Private Data

        #region Constructor

        /// <summary>
        /// Initializes a new <see cref="AppointmentReminderDesktopAlert"/>
        /// </summary>
        /// <param name="scheduleOwner">An <see cref="Owner"/> object associated with an <see cref="UltraCalendarInfo"/> for which appointment reminder notifications will be implemented with an <see cref="UltraDesktopAlert"/>. The associated <b>Owner</b> is used instead of the <b>CalendarInfo</b> object because the *CalendarStyle.BeforeDisplayReminderDialog* event is hooked. This event does not provide the <b>CalendarInfo</b> as a parameter as its corresponding *AppointmentDialogDataSource.BeforeDisplayReminderDialog* does. </param>
        /// <param name="calendarLook">A reference to the <see cref="UltraCalendarLook"/> used to resolve color using the <see cref="Owner.GetResolvedOutlook2007ColorScheme(UltraCalendarLook)"/> method.</param>
        /// <param name="form">The form containing any custom images used as buttons on the desktop alert.</param>
        /// <param name="popupMenuTool">An optional <see cref="PopupMenuTool"/> wired to the supplied calendarLook providing the localized options. If supplied, this must be wired into the calendarLook's <see cref="Infragistics.Win.UltraWinToolbars.UltraToolbarsManager.ToolbarsManager"/> instance. If <see langword="null"/> the drop down button is hidden.</param>
        public AppointmentReminderDesktopAlert( Owner scheduleOwner, UltraCalendarLook calendarLook, frmMain form, PopupMenuTool popupMenuTool )
        {
            // CalendarInfo is checked here as well because HookEvents and the handlers reach the
            // calendar only through the owner.
            if ( scheduleOwner == null )
                throw new ArgumentNullException( "scheduleOwner" );

            if ( scheduleOwner.CalendarInfo == null )
                throw new ArgumentNullException( "scheduleOwner.CalendarInfo" );

            if ( calendarLook == null )
                throw new ArgumentNullException( "calendarLook" );

            this.scheduleOwner = scheduleOwner;
            this.calendarLook = calendarLook;
            this.form = form;
            this.popupMenuTool = popupMenuTool;

            // Creating the alert in the form's component container ties it to those components,
            // which the form disposes with itself.
            desktopAlert = new UltraDesktopAlert( this.form.Components );
            this.iconManager = IconManager.GetInstance( this.form );

            // Buttons must exist before HookEvents, because a reminder can arrive once the
            // calendar event is subscribed and OnReminderDue looks buttons up by key.
            this.InitializeDesktopAlert();
            this.HookEvents( true );
        }
        #endregion //Constructor

        #region Properties

        private Stream NotifySound
        { 
            get
            {
                // The stream is loaded on first use and the same instance is returned on later
                // calls.
                if ( this.notifySound == null )
                {
                    //Load the embedded resource
                    string resourceName = string.Format( "{0}.{1}.{2}", "Sounds", "NOTIFY", "WAV" );

                    Type type = form.GetType();
                    // GetManifestResourceStream(Type, string) prefixes the name with the type's
                    // namespace, so the lookup depends on the form's namespace.
                    this.notifySound = type.Module.Assembly.GetManifestResourceStream( type, resourceName );
                }

                // while there are probably rules governing how this is handled, for this sample,
                // we will just rewind the stream position which may or may not work for all
                this.notifySound.Position = 0;
                return this.notifySound;
            } 
        }
        #endregion //Properties

        #region Event Hooking

        /// <summary>
        /// Subscribes when hook is true and unsubscribes otherwise; both branches name the same
        /// handlers so Dispose detaches what the constructor attached, and the menu events are
        /// handled only when a popup menu was supplied.
        /// </summary>
        private void HookEvents( bool hook )
        {
            UltraCalendarInfo calendarInfo = scheduleOwner.CalendarInfo;

            if ( hook )
            {
                if ( calendarInfo != null )
                    calendarInfo.BeforeDisplayReminderDialog += new CancelableAppointmentEventHandler( this.OnReminderDue );

                this.desktopAlert.DesktopAlertLinkClicked += new DesktopAlertLinkClickedHandler( this.OnLinkClicked );
                this.desktopAlert.DesktopAlertClosing += new DesktopAlertClosingHandler( this.OnDesktopAlertClosing );
                this.desktopAlert.AlertButtonClicked += new AlertButtonClickedHandler( this.OnAlertButtonClicked );

                if ( this.popupMenuTool != null )
                {
                    // ToolClick belongs to the toolbars manager, so every instance sharing that
                    // manager receives every menu click and OnToolClick must filter by owner.
                    this.popupMenuTool.ToolbarsManager.ToolClick += new ToolClickEventHandler( this.OnToolClick );
                    this.desktopAlert.DropDownButtonClicked += new DropDownButtonClickedHandler( this.OnDropDownButtonClicked );
                }
                
            }
            else
            {
                if ( calendarInfo != null )
                    calendarInfo.BeforeDisplayReminderDialog -= new CancelableAppointmentEventHandler( OnReminderDue );

                this.desktopAlert.DesktopAlertLinkClicked -= new DesktopAlertLinkClickedHandler( this.OnLinkClicked );
                this.desktopAlert.DesktopAlertClosing -= new DesktopAlertClosingHandler( this.OnDesktopAlertClosing );
                this.desktopAlert.AlertButtonClicked -= new AlertButtonClickedHandler( this.OnAlertButtonClicked );

                if ( this.popupMenuTool != null )
                {
                    this.popupMenuTool.ToolbarsManager.ToolClick -= new ToolClickEventHandler( this.OnToolClick );
                    this.desktopAlert.DropDownButtonClicked -= new DropDownButtonClickedHandler( this.OnDropDownButtonClicked );
                }
            }
        }

        #endregion //Event Hooking

        #region InitializeDesktopAlert

        /// <summary>
        /// Derives the alert's colors from the owner's resolved color scheme and registers each
        /// button once; OnReminderDue later chooses which of them each window shows.
        /// </summary>
        private void InitializeDesktopAlert()
        {
            Outlook2007ColorScheme outlook2007ColorScheme = this.scheduleOwner.GetResolvedOutlook2007ColorScheme( this.calendarLook );

            //Apply color scheme to desktop alert appearances if non-default scheme choosen
            if ( outlook2007ColorScheme.BaseColor != this.calendarLook.Outlook2007ColorSchemes.DefaultScheme.BaseColor )
            {
                Appearance appearance = new Appearance();
                appearance.BackColor = outlook2007ColorScheme.AppointmentBackColor;
                appearance.BackColor2 = outlook2007ColorScheme.AppointmentBackColor2;
                appearance.BorderColor = outlook2007ColorScheme.SelectedTimeSlotBackColor;
                this.desktopAlert.Appearance = appearance;

                appearance = new Appearance();
                appearance.BackColor = outlook2007ColorScheme.AppointmentBackColor;
                appearance.BackColor2 = outlook2007ColorScheme.AppointmentBackColor2;
                appearance.ForeColor = outlook2007ColorScheme.SelectedTimeSlotBackColor;
                this.desktopAlert.GripAreaAppearance = appearance;
            }

            this.desktopAlert.CaptionAppearance.ForeColor = SystemColors.ControlText;
            this.desktopAlert.CaptionHotTrackAppearance.ForeColor = SystemColors.ControlText;

            Bitmap calendarIcon = this.iconManager.GetBitmap( IconName.Calendar_32 );
            // ImageSize is taken from the bitmap itself so the two always agree.
            this.desktopAlert.Appearance.Image = calendarIcon;
            this.desktopAlert.ImageSize = calendarIcon.Size;
            this.desktopAlert.AnimationStyleShow = AnimationStyle.Scroll;
            this.desktopAlert.AnimationStyleAutoClose = AnimationStyle.Scroll;
            this.desktopAlert.AnimationScrollDirectionAutoClose = AnimationScrollDirection.TopLeftToBottomRight;

            // the delete button
            this.desktopAlert.ButtonImageSize = new Size( 16, 16 );

            // Button keys are lowercase to match the lookups in OnReminderDue and the case labels
            // in ButtonClickHelper, which receives keys already lowercased.
            UltraDesktopAlertButton deleteButton = this.desktopAlert.AlertButtons.Add( "delete" );
            deleteButton.ToolTipText = Properties.Resources.DeleteTooltip;
            deleteButton.Appearance.Image = this.iconManager.GetBitmap( IconName.Delete_16 );

            // set up the Snooze button
            UltraDesktopAlertButton snoozeButton = this.desktopAlert.AlertButtons.Add( "snooze" );            
            // snoozeInterval fills the format placeholder in the tooltip resource.
            snoozeButton.ToolTipText = string.Format( Properties.Resources.SnoozeTooltip, snoozeInterval );
            snoozeButton.Appearance.Image = this.iconManager.GetBitmap( IconName.Reminder_32 );

            // create a couple of the built-in buttons
            UltraDesktopAlertButton dismissButton = this.desktopAlert.AlertButtons.Add( "dismiss" );
            dismissButton.ToolTipText = Properties.Resources.DismissTooltip;
            dismissButton.Appearance.Image = this.iconManager.GetBitmap( IconName.Dismiss_16 );

            // create some sample custom buttons
            UltraDesktopAlertButton lockedButton = this.desktopAlert.AlertButtons.Add( "locked" );
            lockedButton.ToolTipText = Properties.Resources.LockedTooltip;
            lockedButton.Appearance.Image = this.iconManager.GetBitmap( IconName.Lock_16 );

            UltraDesktopAlertButton noteButton = this.desktopAlert.AlertButtons.Add( "note" );
            noteButton.ToolTipText = Properties.Resources.NoteTooltip;
            noteButton.Appearance.Image = this.iconManager.GetBitmap( IconName.Note_16 );

            UltraDesktopAlertButton tasksButton = this.desktopAlert.AlertButtons.Add( "tasks" );
            tasksButton.ToolTipText = Properties.Resources.TasksTooltip;
            tasksButton.Appearance.Image = this.iconManager.GetBitmap( IconName.Tasks_16 );

            UltraDesktopAlertButton mailButton = this.desktopAlert.AlertButtons.Add( "mail" );
            mailButton.ToolTipText = Properties.Resources.MailTooltip;
            mailButton.Appearance.Image = this.iconManager.GetBitmap( IconName.Mail_16 );

            UltraDesktopAlertButton findButton = this.desktopAlert.AlertButtons.Add( "find" );
            findButton.ToolTipText = Properties.Resources.FindTooltip;
            findButton.Appearance.Image = this.iconManager.GetBitmap( IconName.Find_16 );

            // The drop-down button appears only when a popup menu exists, since
            // OnDropDownButtonClicked shows that menu.
            DefaultableBoolean visible = this.popupMenuTool != null ? DefaultableBoolean.True : DefaultableBoolean.False;
            this.desktopAlert.DropDownButtonVisible = visible;

            //Hack to replace the core library resources to localize part of the string
            Infragistics.Win.Misc.Resources.Customizer.SetCustomizedString( "DesktopAlertLinkUIElement_Caption_ToolTipText", Properties.Resources.OpenTooltip );
            // The customizer is reached through the library's Resources type rather than this
            // alert, so these tooltip texts apply to desktop alerts in general, and each instance
            // sets the same values again.
            Infragistics.Win.Misc.Resources.Customizer.SetCustomizedString( "DesktopAlertLinkUIElement_Text_ToolTipText", Properties.Resources.OpenTooltip );
        }
        #endregion //InitializeDesktopAlert

        #region OnReminderDue

        /// <summary>
        /// Every instance subscribes to the same calendar event, so this runs for reminders of all
        /// owners, and the owner test below decides which instance handles one.
        /// </summary>
        private void OnReminderDue( object sender, CancelableAppointmentEventArgs e )
        {
            Appointment appointment = e.Appointment;

            // only handle appointments for which the associated ownership matches out scheduleOwner
            if ( appointment.Owner != this.scheduleOwner )
                return;

            // cancel default reminder dialogs from being displayed for this appointment
            e.Cancel = true;

            // The scheme is resolved again on each reminder, so the text colors follow the owner's
            // scheme at the time the reminder fires.
            Outlook2007ColorScheme outlook2007ColorScheme = this.scheduleOwner.GetResolvedOutlook2007ColorScheme( this.calendarLook );
            Color line1ForeColor = outlook2007ColorScheme.SelectedTimeSlotBackColor;
            Color line2ForeColor = outlook2007ColorScheme.OwnerForeColor;

            //Create Show Window class
            UltraDesktopAlertShowWindowInfo window = new UltraDesktopAlertShowWindowInfo();
            // Owner name, subject and description are escaped before entering the markup so
            // characters such as < or & appear as text instead of changing the formatting.
            window.Caption = FormatLink( EscapeMarkup( this.scheduleOwner.Name ), true );
            window.Text = FormatLink( EscapeMarkup( appointment.Subject ), EscapeMarkup( appointment.Description ), line1ForeColor, line2ForeColor );
            window.Key = this.scheduleOwner.Key;
            // Data carries the appointment to the link, button and menu handlers, which read it
            // back with an as-cast.
            window.Data = appointment;

            // The initial (-1, -1) fails this test, so only a location cached by
            // OnDesktopAlertClosing switches the window to manual placement.
            if ( this.lastLocation.X >= 0 && this.lastLocation.Y >= 0 )
            {
                window.ScreenPosition = ScreenPosition.Manual;
                window.ScreenLocation = this.lastLocation;
            }

            // The getter rewinds the shared stream, so each alert plays the sound from its start.
            window.Sound = this.NotifySound;

            DesktopAlertButtonsCollection alertButtons = this.desktopAlert.AlertButtons;

            // specify the buttons we want to appear in the window.
            DesktopAlertVisibleButtonsCollection desktopAlertVisibleButtons = window.VisibleAlertButtons;
            // Cleared first so the window shows only the buttons added below, in this order; after
            // three snoozes snoozeCount is 3, 3 < 3 fails, and later windows from this instance
            // omit the snooze button.
            desktopAlertVisibleButtons.Clear();

            //delete
            desktopAlertVisibleButtons.Add( alertButtons["delete"] );

            //snooze
            if ( this.snoozeCount < 3 )
                desktopAlertVisibleButtons.Add( alertButtons["snooze"] );

            //dismiss
            desktopAlertVisibleButtons.Add( alertButtons["dismiss"] );

            //locked
            desktopAlertVisibleButtons.Add( alertButtons["locked"] );

            //tasks
            desktopAlertVisibleButtons.Add( alertButtons["tasks"] );

            //Show the window
            this.desktopAlert.Show( window );
        }
        #endregion //OnReminderDue

        #region OnLinkClicked

        /// <summary>
        /// Only caption and text links open the appointment dialog; other link types, and windows
        /// whose Data is not an appointment, do nothing.
        /// </summary>
        private void OnLinkClicked( object sender, DesktopAlertLinkClickedEventArgs e )
        {
            if ( e.LinkType == DesktopAlertLinkType.Caption ||
                e.LinkType == DesktopAlertLinkType.Text )
            {
                Appointment appointment = e.WindowInfo.Data as Appointment;

                if (appointment != null)
                {
                    UltraCalendarInfo calendarInfo = this.scheduleOwner.CalendarInfo;

                    if (calendarInfo != null)
                        calendarInfo.DisplayAppointmentDialog(appointment);
                }
            }
        }
        #endregion //OnLinkClicked

        #region OnDesktopAlertClosing

        private void OnDesktopAlertClosing( object sender, DesktopAlertClosingEventArgs e )
        {
            // cache the window location so it can be reset when subsequently displayed
            this.lastLocation = e.WindowInfo.Bounds.Location;
        }
        #endregion //OnDesktopAlertClosing

        #region OnAlertButtonClicked

        /// <summary>
        /// The helper's result goes into CloseWindow, so the window closes after delete, snooze,
        /// dismiss, locked or note and stays open for find, mail and tasks.
        /// </summary>
        private void OnAlertButtonClicked( object sender, AlertButtonClickedEventArgs e )
        {
            // Lowercased so the key matches ButtonClickHelper's lowercase case labels regardless
            // of its casing.
            string buttonKey = e.Button.Key.ToLower();
            UltraCalendarInfo calendarInfo = this.scheduleOwner.CalendarInfo;
            Appointment appointment = e.WindowInfo.Data as Appointment;

            e.CloseWindow = this.ButtonClickHelper( buttonKey, appointment );
        }
        #endregion //OnAlertButtonClicked

        #region OnDropDownButtonClicked

        /// <summary>
        /// Wired only when a popup menu exists, so popupMenuTool is not null here.
        /// </summary>
        private void OnDropDownButtonClicked( object sender, DropDownButtonClickedEventArgs e )
        {
            // We want to use one popupMenuTool instance for all of the instances of this helper class, so
            // show the popup and cache the UltraDesktopAlertWindowInfo class so that it remains accessible
            // to the Tool Click event handler.
            this.popupMenuTool.Tag = e.WindowInfo;

            Rectangle alertRect = e.ButtonScreenRect;
            Point popupLocation = alertRect.Location;
            // Offsetting by the button's width and height moves the point to its bottom-right
            // corner: a 16 by 16 button at (100, 50) gives (116, 66), while the button rectangle
            // itself is passed as the area the menu is placed below.
            popupLocation.Offset( alertRect.Width, alertRect.Height );

            this.popupMenuTool.ShowPopup( popupLocation, alertRect, DropDownPosition.BelowExclusionRect, e.WindowInfo.DesktopAlertWindow );
        }
        #endregion //OnDropDownButtonClicked

        #region OnToolClick

        /// <summary>
        /// Instances sharing one toolbars manager all receive this click; the Tag set in
        /// OnDropDownButtonClicked identifies the window, and only the instance owning that
        /// window's appointment goes on to act.
        /// </summary>
        private void OnToolClick( object sender, ToolClickEventArgs e )
        {
            string buttonKey = e.Tool.Key.ToLower();
            UltraCalendarInfo calendarInfo = this.scheduleOwner.CalendarInfo;

            // recall the UltraDesktopAlertWindowInfo class that we cached off in the DropDownButtonClicked event handler
            UltraDesktopAlertWindowInfo windowInfo = this.popupMenuTool.Tag as UltraDesktopAlertWindowInfo;
            // only handle windows whose appointment belongs to this instance's owner
            Appointment ownedAppointment = windowInfo != null ? windowInfo.Data as Appointment : null;
            if ( ownedAppointment == null || ownedAppointment.Owner != this.scheduleOwner )
                return;
            // Cleared only after the owner check, so an instance that returned early cannot wipe
            // the Tag before the owning instance reads it; the window is then closed only if still
            // open, since it may have closed while the menu was showing.
            this.popupMenuTool.Tag = null;
            // Holds whether the chosen action ends the reminder; find, mail and tasks give false.
            bool popupWindowClosed = this.ButtonClickHelper( buttonKey, ownedAppointment );

            // close only if needed
            if ( popupWindowClosed && this.desktopAlert.IsOpen( windowInfo ) )
                this.desktopAlert.Close( windowInfo );
        }
        #endregion //OnToolClick

        #region ButtonClickHelper

        /// <summary>
        /// Applies one action, chosen by a lowercase key, to the appointment and returns whether
        /// the reminder window should close; unknown keys change nothing and return true.
        /// </summary>
        private bool ButtonClickHelper( string buttonKey, Appointment appointment )
        {
            // The calendar comes from the appointment rather than the owner; it is needed by
            // delete and note.
            UltraCalendarInfo calendarInfo = appointment.CalendarInfo;
            bool closeWindow = true;

            switch ( buttonKey )
            {
                case "delete":
                    calendarInfo.Appointments.Remove( appointment );
                    break;

                case "snooze":
                    // Enabled is set before Snooze so the snoozed reminder is active even after an
                    // earlier dismiss.
                    appointment.Reminder.Enabled = true;
                    appointment.Reminder.Snooze( SnoozeIntervalUnits.Minutes, snoozeInterval );
                    this.snoozeCount++;
                    break;

                case "dismiss":
                    // Dismiss turns off the reminder but keeps the appointment in the calendar.
                    appointment.Reminder.Enabled = false;
                    break;

                case "locked":
                    appointment.Locked = true;
                    break;

                case "note":
                    // The note takes the appointment's start time and subject and is assigned to
                    // this instance's owner.
                    Note note = calendarInfo.Notes.Add( appointment.StartDateTime, appointment.Subject );
                    note.Owner = this.scheduleOwner;
                    break;

                case "find":
                case "mail":
                case "tasks":
                    // These keys change nothing on the appointment and leave the window open.
                    closeWindow = false;
                    break;
                default:
                    break;
            }

            return closeWindow;
        }
        #endregion //ButtonClickHelper

        #region FormatLink
        /// <summary>
        /// Builds the single-line link markup used for the caption; bold selects font-weight bold,
        /// otherwise normal, and the text is inserted unchanged, so callers escape it first.
        /// </summary>
        public static string FormatLink( string text, bool bold ) 
        {
            string type = ( bold ) ? "bold" : "normal";
            return string.Format( linkFormatString, text, type );
        }

        /// <summary>
        /// The ampersand is replaced first, otherwise the &amp; of an inserted &amp;lt; would
        /// become &amp;amp;lt;; for example a&lt;b &amp; "c" becomes a&amp;lt;b &amp;amp;
        /// &amp;quot;c&amp;quot;, and null comes back as null.
        /// </summary>
        private static string EscapeMarkup( string text )
        {
            if ( text == null )
                return null;

            return text.Replace( "&", "&amp;" ).Replace( "<", "&lt;" ).Replace( ">", "&gt;" ).Replace( "\"", "&quot;" );
        }

        /// <summary>
        /// Each color's ToArgb value is written in lowercase hexadecimal with at least six digits
        /// and placed after # in the two-line markup.
        /// </summary>
        public static string FormatLink( string line1Text, string line2Text, Color line1ForeColor, Color line2ForeColor )
        {
            string color1 = line1ForeColor.ToArgb().ToString( "x6" );
            string color2 = line2ForeColor.ToArgb().ToString( "x6" );

            return string.Format( linkFormatStringMultiLine, line1Text, line2Text, color1, color2 );
        }
        #endregion //FormatLink

        #region IDisposable Members

        /// <summary>
        /// Unsubscribes first so the calendar and alert stop calling into this instance, then
        /// closes the cached sound stream and disposes the icon manager, clearing both fields.
        /// </summary>
        void IDisposable.Dispose()
        {
            this.HookEvents( false );

            if ( this.notifySound != null )
            {
                this.notifySound.Close();
                this.notifySound.Dispose();
                this.notifySound = null;
            }

            if ( this.iconManager != null )
            {
                ( (IDisposable)this.iconManager ).Dispose();
                this.iconManager = null;
            }
        }

        #endregion
    }
}
