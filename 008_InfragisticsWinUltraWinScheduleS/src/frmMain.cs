/*
 * Builds one shared calendar info and look, attaches them to the day, week, single-month,
 * multi-month and timeline views, and fills them with random appointments for two owners. It wires
 * the drag and resize events of the day, week, single-month and timeline views to shared handlers.
 * Those handlers read the checkboxes and the phase combo each time an event fires, so a change in
 * the UI takes effect on the next event. When drag-drop mode is on, the drag handler cancels the
 * built-in drag and starts a Windows drag that carries the event args. The list view's drop
 * handler unpacks those args into rows.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.Globalization;

using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinSchedule;

using IGResources = Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources;

namespace Infragistics.Win.UltraWinSchedule.Samples
{
    public partial class frmMain : Form
    {
        #region Constructor

        public frmMain()
        {
            // InitializeComponent must run first, because InitializeUI uses the controls and the
            // components container it creates.
            this.InitializeComponent();

            this.InitializeUI();
        } 

        #endregion //Constructor

        #region Private/Internal Methods

        #region InitializeUI
        private void InitializeUI()
        {
            this.SetupToolTips();

            // create and attach calendar info and look
            //
            this.calendarInfo = new UltraCalendarInfo(this.components);
            // The info and look are created with this.components, so the form's Dispose disposes
            // them along with the other designer components.
            this.calendarLook = new UltraCalendarLook(this.components);

            // Every view gets the same info, so appointments are added once, to calendarInfo, and
            // show in each view.
            this.dayView.CalendarInfo = this.calendarInfo;
            this.weekView.CalendarInfo = this.calendarInfo;
            this.monthViewSingle.CalendarInfo = this.calendarInfo;
            this.monthViewMulti.CalendarInfo = this.calendarInfo;
            this.timeLineView.CalendarInfo = this.calendarInfo;
            this.dayView.CalendarLook = this.calendarLook;
            this.weekView.CalendarLook = this.calendarLook;
            this.monthViewSingle.CalendarLook = this.calendarLook;
            this.monthViewMulti.CalendarLook = this.calendarLook;
            this.timeLineView.CalendarLook = this.calendarLook;
            this.calendarLook.ViewStyle = ViewStyle.Office2010;

            // if we're grouping by owner, hide the unassigned owner
            //
            this.calendarInfo.Owners.UnassignedOwner.Visible = false;

            // add some owners to the collection
            //
            Owner oA = this.calendarInfo.Owners.Add("OneCalendar");
            Owner oB = this.calendarInfo.Owners.Add("AnotherCalendar");

            // setup the views to group by owner with two owners on one day
            //
            this.dayView.GroupingStyle = DayViewGroupingStyle.OwnerWithinDate;
            // A limit of two owners in view matches the two owners added above, so both calendars
            // appear side by side.
            this.weekView.OwnerDisplayStyle = OwnerDisplayStyle.Separate;
            this.weekView.MaximumOwnersInView = 2;
            this.monthViewSingle.OwnerDisplayStyle = OwnerDisplayStyle.Separate;
            this.monthViewSingle.MaximumOwnersInView = 2;
            this.timeLineView.OwnerGroupingStyle = TimelineViewOwnerGroupingStyle.Separate;
            this.timeLineView.MaximumOwnersInView = 2;

            // add some appointments to the view
            //
            this.AddAppointments(100, 5, oB);
            // With count 100 and density 5, each call spans 100 / (5 * 2) = 10 days on either side
            // of today, which is 21 days. At 5 appointments a day that gives 105 appointments per
            // owner.
            this.AddAppointments(100, 5, oA);

            // wire the check change events
            //
            EventHandler onCheckedChanged = new EventHandler(this.OnCheckedChanged);
            // Only these two checkboxes need change events, because they enable other controls.
            // The remaining checkboxes are read directly inside the event handlers.
            this.chkCancel.CheckedChanged += onCheckedChanged;
            this.chkDragDrop.CheckedChanged += onCheckedChanged;

            // DropDownList stops free typing, so cboPhase.Text is always one of the four items
            // added below.
            this.cboPhase.DropDownStyle = ComboBoxStyle.DropDownList;
            
            this.cboPhase.Items.Add(Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.all);
            this.cboPhase.Items.Add(Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.beginning);
            this.cboPhase.Items.Add(Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.moving);
            this.cboPhase.Items.Add(Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.ending);

            // Index 0 is the "all" item, so checking cancel blocks every phase until another item
            // is picked.
            this.cboPhase.SelectedIndex = 0;

            // wire the events
            //
            this.dayView.AppointmentsDragging += new AppointmentsDraggingHandler(this.OnAppointmentsDragging);
            // All four views share the same handlers. The sender tells the drag handler which
            // control starts the Windows drag.
            this.dayView.AppointmentsDragDrop += new AppointmentsDragDropHandler(this.OnAppointmentsDragDrop);
            this.dayView.AppointmentResizing += new AppointmentResizingHandler(this.OnAppointmentsResizing);
            this.dayView.AppointmentResized += new AppointmentResizedHandler(this.OnAppointmentsResized);

            this.weekView.AppointmentsDragging += new AppointmentsDraggingHandler(this.OnAppointmentsDragging);
            this.weekView.AppointmentsDragDrop += new AppointmentsDragDropHandler(this.OnAppointmentsDragDrop);
            this.weekView.AppointmentResizing += new AppointmentResizingHandler(this.OnAppointmentsResizing);
            this.weekView.AppointmentResized += new AppointmentResizedHandler(this.OnAppointmentsResized);

            this.monthViewSingle.AppointmentsDragging += new AppointmentsDraggingHandler(this.OnAppointmentsDragging);
            this.monthViewSingle.AppointmentsDragDrop += new AppointmentsDragDropHandler(this.OnAppointmentsDragDrop);
            this.monthViewSingle.AppointmentResizing += new AppointmentResizingHandler(this.OnAppointmentsResizing);
            this.monthViewSingle.AppointmentResized += new AppointmentResizedHandler(this.OnAppointmentsResized);

            this.timeLineView.AppointmentsDragging += new AppointmentsDraggingHandler(this.OnAppointmentsDragging);
            this.timeLineView.AppointmentsDragDrop += new AppointmentsDragDropHandler(this.OnAppointmentsDragDrop);
            this.timeLineView.AppointmentResizing += new AppointmentResizingHandler(this.OnAppointmentsResizing);
            this.timeLineView.AppointmentResized += new AppointmentResizedHandler(this.OnAppointmentsResized);

            // to exercise the draggable hotspot scrolling
            //
            this.monthViewSingle.VisibleWeeks = 3;

            // demonstrate additional intervals in the timeline view
            //
            this.timeLineView.AdditionalIntervals.Add(new DateInterval());

            // setup the drop target
            //
            this.lvwDropTarget.Enabled = false;
            this.lvwDropTarget.ViewSettingsDetails.AutoFitColumns = AutoFitColumns.ResizeAllColumns;
            this.lvwDropTarget.ViewSettingsDetails.ColumnAutoSizeMode = ColumnAutoSizeMode.AllItemsAndHeader;
            // AllowDrop, together with listView_DragOver setting an effect, is what lets the list
            // accept a drop. The list stays disabled until chkDragDrop is checked.
            this.lvwDropTarget.AllowDrop = true;
            this.lvwDropTarget.View = UltraListViewStyle.Details;
            this.lvwDropTarget.DragOver += new DragEventHandler(this.listView_DragOver);
            this.lvwDropTarget.DragDrop += new DragEventHandler(this.listView_DragDrop);
            this.lvwDropTarget.MainColumn.Text = "Subject";

            // create the subitem columns
            //
            UltraListViewSubItemColumn dt = this.lvwDropTarget.SubItemColumns.Add("StartDateTime");
            // Both date columns are typed as DateTime and use the culture's universal sortable
            // pattern, so the values show in a fixed year-first form.
            dt.DataType = typeof(DateTime);
            dt.Format = CultureInfo.CurrentCulture.DateTimeFormat.UniversalSortableDateTimePattern;

            dt = this.lvwDropTarget.SubItemColumns.Add("EndDateTime");
            dt.DataType = typeof(DateTime);
            dt.Format = CultureInfo.CurrentCulture.DateTimeFormat.UniversalSortableDateTimePattern;

            // The owner column holds the appointment's OwnerKey string, which is empty for
            // appointments with no owner.
            UltraListViewSubItemColumn stuff = this.lvwDropTarget.SubItemColumns.Add( Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.owner );
            stuff.DataType = typeof(string);

            // The copied column is a bool shown through a centred check editor. It is filled from
            // HasCopies on the drag args.
            UltraListViewSubItemColumn copied = this.lvwDropTarget.SubItemColumns.Add( Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.copied );
            copied.DataType = typeof(bool);
            CheckEditor editor = new CheckEditor();
            copied.Editor = editor;
            editor.CheckAlign = ContentAlignment.MiddleCenter;
        }
        #endregion //InitializeUI

        #region SetupToolTips
        private void SetupToolTips()
        {
            // Each control's tooltip text comes from the project's resource strings.
            string text = string.Empty;
            text = Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.ChkAllowCopyTooltip;
            this.toolTip1.SetToolTip(this.chkAllowCopy, text);
            text = Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.ChkAllowXOwnerDragTooltip;
            this.toolTip1.SetToolTip(this.chkAllowXOwnerDrag, text);
            text = Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.ChkCancelTooltip;
            this.toolTip1.SetToolTip(this.chkCancel, text);
            text = Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.ChkClearSelectionTooltip;
            this.toolTip1.SetToolTip(this.chkClearSelection, text);
            text = Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.ChkDragDropTooltip;
            this.toolTip1.SetToolTip(this.chkDragDrop, text);
            text = Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.ChkEnterEditModeTooltip;
            this.toolTip1.SetToolTip(this.chkEnterEditMode, text);
            text = Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.CboPhaseTooltip;
            this.toolTip1.SetToolTip(this.cboPhase, text);
        }
        #endregion //SetupToolTips

        #region OnCheckedChanged
        private void OnCheckedChanged(object sender, EventArgs e)
        {
            CheckBox cbo = sender as CheckBox;

            // The drag-drop checkbox enables the drop target. The cancel checkbox enables the
            // phase picker, which the handlers consult only while cancel is checked.
            if (sender == this.chkDragDrop)
            { 
                this.lvwDropTarget.Enabled = cbo.Checked;
            }
            else if (sender == this.chkCancel)
            {
                this.cboPhase.Enabled = cbo.Checked;
            }
        }
        #endregion //OnCheckedChanged

        #region OnAppointmentsResized
        private void OnAppointmentsResized(object sender, AppointmentResizedEventArgs e)
        {
            // The checkbox state decides whether the resized appointment enters edit mode after
            // the resize.
            e.EnterEditMode = this.chkEnterEditMode.Checked;
        } 
        #endregion //OnAppointmentsResized

        #region OnAppointmentResizing
        private void OnAppointmentsResizing(object sender, AppointmentResizingEventArgs e)
        {
            if (this.chkCancel.Checked)
            {
                // Any item other than "all" is passed to Enum.Parse. That item's text must match
                // an AppointmentResizePhase member name, or Parse throws.
                if ( !string.Equals(this.cboPhase.Text, Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.all))
                {
                    AppointmentResizePhase phase = (AppointmentResizePhase)Enum.Parse(typeof(AppointmentResizePhase), this.cboPhase.Text);
                    // Only events whose phase equals the chosen one are cancelled; every other
                    // phase is let through with Cancel false.
                    e.Cancel = (e.Phase == phase);
                }
                else
                {
                    e.Cancel = true;
                }
            }
        } 
        #endregion //OnAppointmentsResizing

        #region OnAppointmentsDragDrop
        private void OnAppointmentsDragDrop(object sender, AppointmentsDragDropEventArgs e)
        {
            // Whether the dragged appointments stay selected after the drop follows the
            // clear-selection checkbox.
            e.ClearSelectedAppointments = this.chkClearSelection.Checked;
        }
        #endregion //OnAppointmentsDragDrop

        #region OnAppointmentsDragging
        private void OnAppointmentsDragging(object sender, AppointmentsDraggingEventArgs e)
        {
            // source is used only in the drag-drop branch below, to start the Windows drag from
            // the view that raised the event.
            ControlWithActivityBase source = sender as ControlWithActivityBase;

            // Copy and owner change permissions are set on every phase, before any cancel decision
            // is made.
            e.AllowCopy = this.chkAllowCopy.Checked;
            e.AllowOwnerChange = this.chkAllowXOwnerDrag.Checked;

            // Cancel takes precedence: while it is checked, the drag-drop branch below is never
            // reached.
            if (this.chkCancel.Checked)
            {
                if (!string.Equals(this.cboPhase.Text, Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.all))
                {
                    AppointmentDragPhase phase = (AppointmentDragPhase)Enum.Parse(typeof(AppointmentDragPhase), this.cboPhase.Text);
                    e.Cancel = (e.Phase == phase);
                }
                else
                {
                    e.Cancel = true;
                }
            }
            else if (e.Phase == AppointmentDragPhase.Beginning)
            {
                // At the beginning phase the built-in drag is cancelled, and a Windows drag is
                // started with the event args themselves as the data. listView_DragDrop looks that
                // data up by the AppointmentsDraggingEventArgs type.
                if (this.chkDragDrop.Checked)
                {
                    e.Cancel = true;

                    source.DoDragDrop(e, DragDropEffects.All);

                    // DoDragDrop returns once the drag ends, so the cursor is reset to default
                    // afterwards.
                    Cursor.Current = Cursors.Default;
                }
            }
        }
        #endregion //OnAppointmentsDragging

        #region AddAppointments
        /// <summary>
        /// Creates density appointments for each day in a window around today, all assigned to one
        /// owner.
        /// </summary>
        private void AddAppointments(int count, int density, Owner owner)
        {
            // date range
            //
            DateTime begin = DateTime.Today.AddDays((count / (density * 2)) * -1);
            DateTime end = DateTime.Today.AddDays(count / (density * 2));
            Random random = new Random();

            for (DateTime day = begin; day <= end; day = day.AddDays(1))
            {
                for (int i = 0; i < density; i++)
                {
                    // Random.Next excludes its upper bound, so starts fall between minute 540
                    // (09:00) and minute 1019 (16:59). Durations run from 15 to 239 minutes.
                    int minutesOfDay = random.Next(540, 1020);
                    int duration = random.Next(15, 240);
                    DateTime startTime = day.Date.AddMinutes(minutesOfDay);
                    Appointment a = new Appointment(startTime, startTime.AddMinutes(duration));

                    // Only when density is at least 4 does index 3 occur; in that case the fourth
                    // appointment of each day is made all-day.
                    if (i == 3)
                    {
                        a.AllDayEvent = true;
                        a.Subject = string.Format("AllDay {0}", startTime.ToShortDateString());
                    }
                    else
                    {
                        a.Subject = string.Format( Infragistics.Win.UltraWinSchedule.Samples.Properties.Resources.appointment0, startTime.ToShortTimeString() );
                    }

                    // A null owner gives an empty key.
                    a.OwnerKey = (owner != null) ? owner.Key : string.Empty;

                    this.calendarInfo.Appointments.Add(a);
                }
            }
        }
        #endregion //AddAppointments

        #region listView_DragOver
        private void listView_DragOver(object sender, DragEventArgs e)
        {
            // Any drag over the list is accepted; the drop handler then ignores data it does not
            // recognise.
            e.Effect = DragDropEffects.All;
        }
        #endregion //listView_DragOver

        #region listView_DragDrop
        private void listView_DragDrop(object sender, DragEventArgs e)
        {
            UltraListView listView = sender as UltraListView;
            IDataObject dataObject = e.Data;

            if (dataObject != null)
            {
                // Only drops carrying AppointmentsDraggingEventArgs are handled; any other data is
                // dropped silently.
                if (dataObject.GetDataPresent(typeof(AppointmentsDraggingEventArgs)))
                {
                    AppointmentsDraggingEventArgs ea = dataObject.GetData(typeof(AppointmentsDraggingEventArgs)) as AppointmentsDraggingEventArgs;
                    ReadOnlyAppointmentsCollection appointments = ea.Appointments;

                    // The list is cleared first, so it shows only the most recent drop.
                    listView.Items.Clear();

                    List<UltraListViewItem> items = new List<UltraListViewItem>(appointments.Count);

                    foreach (Appointment appointment in appointments)
                    {
                        // The values must stay in the order of the subitem columns created in
                        // InitializeUI: start, end, owner, copied.
                        List<object> values = new List<object>(3);
                        values.Add(appointment.StartDateTime);
                        values.Add(appointment.EndDateTime);
                        values.Add(appointment.OwnerKey);
                        // HasCopies comes from the drag args, so every row in one drop gets the
                        // same copied value.
                        values.Add(ea.HasCopies);

                        UltraListViewItem item = new UltraListViewItem(appointment.Subject, values.ToArray());

                        // Tag keeps a reference to the appointment itself, so each row can be
                        // traced back to its appointment.
                        item.Tag = appointment;

                        items.Add(item);
                    }

                    listView.Items.AddRange(items.ToArray());
                }
            }
        }
        #endregion //listView_DragDrop

        #endregion //Private/Internal Methods
    }
}
