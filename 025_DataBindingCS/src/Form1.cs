using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Text;
using System.Windows.Forms;

using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinGrid;
using ColumnStyle = Infragistics.Win.UltraWinGrid.ColumnStyle;


namespace DataBinding_CS
{
    public class Form1 : System.Windows.Forms.Form
    {
        public Form1()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();

        }


        #region Instance Members

        // Data used by grids and scheduling components.
        DataSet scheduleData = new DataSet();

        // Seed values
        const int randomSeed = 0;
        /// <summary>
        /// AddAppointmentRecurrances needs at least 10 of these.
        /// </summary>
        const int initialAppointmentCount = 200;


        // The random number generator
        static Random rnd = new Random(randomSeed);

        // Value used for owner generation.
        int lastOwner;

        // Owners used for the generated sample data.
        static string[] Owners =
              { "Andrew",
                "Bob",
                "Chris",
                "Donna",
                "Edward",
                "Felicia",
                "Greg",
                "Harold",
                "Iris",
                "Joe",
                "Kelly",
                "Laura",
                "Mike",
                "Nick",
                "Ophelia",
                "Peter",
                "Quentin",
                "Robert",
                "Sarah",
                "Tara",
                "Uma",
                "Victor",
                "Wendy",
                "Xavier",
                "Yale",
                "Zach" };
        #endregion //Instance Members

        #region Initialization

        /// Clean up any resources being used.
        protected override void Dispose(bool disposing)
        {
            // components owns ultraCalendarInfo1, which was created with this container.
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
            this.ultraDayView1 = new Infragistics.Win.UltraWinSchedule.UltraDayView();
            this.ultraMonthViewMulti1 = new Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti();
            this.splitter2 = new System.Windows.Forms.Splitter();
            this.AppointmentGrid = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.splitter1 = new System.Windows.Forms.Splitter();
            this.splitter3 = new System.Windows.Forms.Splitter();
            this.OwnersGrid = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.OwnersDropDown = new Infragistics.Win.UltraWinGrid.UltraDropDown();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDayView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.AppointmentGrid)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.OwnersGrid)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.OwnersDropDown)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraCalendarInfo1
            // 
            this.ultraCalendarInfo1.AfterSelectedAppointmentsChange += new System.EventHandler(this.ultraCalendarInfo1_AfterSelectedAppointmentsChange);
            this.ultraCalendarInfo1.AppointmentDataInitialized += new Infragistics.Win.UltraWinSchedule.AppointmentDataInitializedEventHandler(this.ultraCalendarInfo1_AppointmentDataInitialized);
            this.ultraCalendarInfo1.OwnerDataInitialized += new Infragistics.Win.UltraWinSchedule.OwnerDataInitializedEventHandler(this.ultraCalendarInfo1_OwnerDataInitialized);
            this.ultraCalendarInfo1.AppointmentDataError += new Infragistics.Win.UltraWinSchedule.AppointmentDataErrorEventHandler(this.ultraCalendarInfo1_AppointmentDataError);
            this.ultraCalendarInfo1.OwnerDataError += new Infragistics.Win.UltraWinSchedule.OwnerDataErrorEventHandler(this.ultraCalendarInfo1_OwnerDataError);
            // 
            // ultraDayView1
            // 
            resources.ApplyResources(this.ultraDayView1, "ultraDayView1");
            this.ultraDayView1.Name = "ultraDayView1";
            // 
            // ultraMonthViewMulti1
            // 
            this.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.ultraMonthViewMulti1, "ultraMonthViewMulti1");
            this.ultraMonthViewMulti1.MonthDimensions = new System.Drawing.Size(1, 2);
            this.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1";
            // 
            // splitter2
            // 
            resources.ApplyResources(this.splitter2, "splitter2");
            this.splitter2.Name = "splitter2";
            this.splitter2.TabStop = false;
            // 
            // AppointmentGrid
            // 
            resources.ApplyResources(this.AppointmentGrid, "AppointmentGrid");
            this.AppointmentGrid.Name = "AppointmentGrid";
            this.AppointmentGrid.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.InitializeLayout);
            this.AppointmentGrid.AfterRowActivate += new System.EventHandler(this.AppointmentGrid_AfterRowActivate);
            // 
            // splitter1
            // 
            resources.ApplyResources(this.splitter1, "splitter1");
            this.splitter1.Name = "splitter1";
            this.splitter1.TabStop = false;
            // 
            // splitter3
            // 
            resources.ApplyResources(this.splitter3, "splitter3");
            this.splitter3.Name = "splitter3";
            this.splitter3.TabStop = false;
            // 
            // OwnersGrid
            // 
            resources.ApplyResources(this.OwnersGrid, "OwnersGrid");
            this.OwnersGrid.Name = "OwnersGrid";
            this.OwnersGrid.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.InitializeLayout);
            this.OwnersGrid.InitializeTemplateAddRow += new Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventHandler(this.OwnersGrid_InitializeTemplateAddRow);
            // 
            // OwnersDropDown
            // 
            this.OwnersDropDown.Cursor = System.Windows.Forms.Cursors.Default;
            resources.ApplyResources(this.OwnersDropDown, "OwnersDropDown");
            this.OwnersDropDown.Name = "OwnersDropDown";
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.OwnersDropDown);
            this.Controls.Add(this.ultraDayView1);
            this.Controls.Add(this.splitter2);
            this.Controls.Add(this.ultraMonthViewMulti1);
            this.Controls.Add(this.splitter1);
            this.Controls.Add(this.AppointmentGrid);
            this.Controls.Add(this.splitter3);
            this.Controls.Add(this.OwnersGrid);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraDayView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.AppointmentGrid)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.OwnersGrid)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.OwnersDropDown)).EndInit();
            this.ResumeLayout(false);

        }



        /// The main entry point for the application.
        [STAThread]
        static void Main()
        {
            // Load the Infragistics Style Library
            Infragistics.StyleLibrary.GetStyleLibrary isl = new Infragistics.StyleLibrary.GetStyleLibrary();
            // The styles are loaded before the form is built so that its controls are created with
            // them.
            Infragistics.Win.AppStyling.StyleManager.Load(isl.GetIsl());
            Application.Run(new Form1());
        }


        private void Form1_Load(object sender, System.EventArgs e)
        {
            // Set the data binding, grid bindings and show the appointments.
            this.scheduleData = CreateScheduleData();
            InitializeScheduleProperties();
            SetDataBindings();
            // This must run after SetDataBindings, because it reads
            // ultraCalendarInfo1.Appointments by index and that collection is filled from the
            // bound Appointments table. It also runs after InitializeScheduleProperties has turned
            // on AllowRecurringAppointments.
            AddAppointmentRecurrances();
            // The grids are bound after the recurrences are set, so they show the Recurrence data
            // from the first load.
            this.AppointmentGrid.SetDataBinding(this.scheduleData, "Appointments");
            this.OwnersGrid.SetDataBinding(this.scheduleData, "Owners");

            // The OwnerKey cells store the owner's Key rather than the displayed text.
            this.OwnersDropDown.ValueMember = "Key";
            this.OwnersDropDown.SetDataBinding(this.scheduleData, "Owners");

            // The columns exist only once the grid is bound. VisibleRows sizes each column only to
            // the rows currently shown.
            AutoSizeGridColumns(this.AppointmentGrid);
            AutoSizeGridColumns(this.OwnersGrid);
        }
        #endregion //Initialization

        private System.Windows.Forms.Splitter splitter2;
        private System.Windows.Forms.Splitter splitter1;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarInfo ultraCalendarInfo1;
        private Infragistics.Win.UltraWinSchedule.UltraDayView ultraDayView1;
        private Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti ultraMonthViewMulti1;
        private Infragistics.Win.UltraWinGrid.UltraGrid AppointmentGrid;
        private System.Windows.Forms.Splitter splitter3;
        private Infragistics.Win.UltraWinGrid.UltraGrid OwnersGrid;
        private Infragistics.Win.UltraWinGrid.UltraDropDown OwnersDropDown;
        private System.ComponentModel.IContainer components;



        private DataTable CreateAppointmentsDataTable()
        {
            DataTable table = new DataTable
            {
                Columns = 
                { 
                    {"Subject", typeof(System.String)}
                }
            };

            // Set default values.
            table.Columns["Subject"].DefaultValue = Properties.Resources.NewAppointment;
            table.Columns.Add("StartDateTime", typeof(System.DateTime));
            // DefaultValue is evaluated once, when the table is built, so every later new row
            // defaults to that same moment rather than to the time it is added.
            table.Columns["StartDateTime"].DefaultValue = System.DateTime.Now;

            table.Columns.Add("EndDateTime", typeof(System.DateTime));
            table.Columns["EndDateTime"].DefaultValue = System.DateTime.Now.AddHours(1);

            table.Columns.Add("Description", typeof(System.String));

            table.Columns.Add("AllDayEvent", typeof(System.Boolean));
            table.Columns["AllDayEvent"].DefaultValue = false;

            table.Columns.Add("ReminderEnabled", typeof(System.Boolean));
            table.Columns["ReminderEnabled"].DefaultValue = false;


            table.Columns.Add("ReminderInterval", typeof(System.Int32));
            table.Columns.Add("ReminderUnits", typeof(System.Int32));
            table.Columns.Add("OwnerKey", typeof(System.String));
            table.Columns.Add("RecurrenceId", typeof(System.Guid));
            // This stays DBNull for appointments that are not recurring.
            table.Columns.Add("Recurrence", typeof(byte[]));
            table.Columns.Add("OriginalStartDateTime", typeof(System.DateTime));
            table.Columns.Add("DataKey", typeof(System.String));
            table.Columns.Add("AllProperties", typeof(byte[]));

            return table;

        }

        private DataTable CreateOwnersDataTable()
        {
            DataTable table = new DataTable
            {
                Columns = 
                { 
                    {"Key", typeof(System.String)},
                    {"Name", typeof(System.String)},
                    {"EmailAddress", typeof(System.String)},
                    {"Visible", typeof(System.Boolean)},
                    {"AllProperties", typeof(byte[])}
                }
            };
            return table;
        }

        private DataSet CreateScheduleData()
        {
            DataSet sched = new DataSet();

            DataTable owners = CreateOwnersDataTable();
            // The table names must match the "Owners" and "Appointments" strings used in every
            // SetDataBinding call and in the BindingContext lookup.
            owners.TableName = "Owners";
            CreateOwners(owners);
            sched.Tables.Add(owners);

            DataTable appointments = CreateAppointmentsDataTable();
            appointments.TableName = "Appointments";
            CreateAppointments(appointments);
            sched.Tables.Add(appointments);

            return sched;
        }


        private void CreateOwners(DataTable ownerTable)
        {
            ownerTable.BeginInit();
            // Clearing first means a repeated call starts from an empty table.
            ownerTable.Rows.Clear();
            foreach (string owner in Form1.Owners)
                ownerTable.Rows.Add(new object[] { owner, DBNull.Value, DBNull.Value, true });
            // Marks the seeded rows as unchanged, so they do not count as pending additions.
            ownerTable.AcceptChanges();
            ownerTable.EndInit();

        }

        private void CreateAppointments(DataTable appointmentTable)
        {
            appointmentTable.BeginInit();
            appointmentTable.Rows.Clear();
            for (int i = 0; i < Form1.initialAppointmentCount; i++)
            {
                DataRow row = appointmentTable.NewRow();
                row["Subject"] = Properties.Resources.Appointment + i;
                DateTime start, end;
                // The upper bound of Next is exclusive, so the offset is -10 to 9 days plus 5 to
                // 179 minutes. Example: Now is 09:00, the draw gives -3 and 120, and the start
                // becomes 11:00 three days earlier. The Random seed is fixed, so the draws repeat
                // on each run, but the dates stay relative to Now.
                start = System.DateTime.Now.AddDays(rnd.Next(-10, 10)).AddMinutes(rnd.Next(5, 180));
                // The end is always 5 to 179 minutes after the start, so seeded rows never have an
                // end at or before their start.
                end = start.AddMinutes(rnd.Next(5, 180));
                row["StartDateTime"] = start;
                row["StartDateTime"] = start;
                row["EndDateTime"] = end;
                // This gives an index from 0 to Owners.Length - 1.
                int randomOwner = rnd.Next(0, Form1.Owners.Length);
                row["OwnerKey"] = Form1.Owners[randomOwner];
                appointmentTable.Rows.Add(row);
            }
            // Marks the generated rows as unchanged before any binding sees them.
            appointmentTable.AcceptChanges();
            appointmentTable.EndInit();
        }

        private void AddAppointmentRecurrances()
        {
            //Add some recurrances
            for (int i = 0; i < 10; i++)
            {
                // This uses indexes 0 to 9, so there must be at least ten bound appointments or
                // the indexer throws.
                Appointment app = ultraCalendarInfo1.Appointments[i];
                app.Recurrence = new AppointmentRecurrence();
                app.Recurrence.PatternFrequency =  Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Daily;
                app.Recurrence.RangeLimit = RecurrenceRangeLimit.LimitByNumberOfOccurrences;
                // Each of the first ten appointments becomes a daily series of ten occurrences.
                app.Recurrence.RangeMaxOccurrences = 10;
                // This runs after binding, so green replaces the yellow that
                // AppointmentDataInitialized gave these ten appointments.
                app.BarColor = Color.Green;
            }


        }

        #region DataBinding

        private void SetDataBindings()
        {
            //Initialize the appointments and owner bindings
            SetAppointmentBindings();
            SetOwnerBindings();
        }

        private void SetAppointmentBindings()
        {
            this.ultraCalendarInfo1.DataBindingsForAppointments.SetDataBinding(this.scheduleData, "Appointments");
            // The form's binding context is used so that the calendar and the grids share one
            // position for "Appointments", which is the position that
            // ultraCalendarInfo1_AfterSelectedAppointmentsChange sets.
            this.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = this;

            this.ultraCalendarInfo1.DataBindingsForAppointments.SubjectMember = "Subject";
            this.ultraCalendarInfo1.DataBindingsForAppointments.DescriptionMember = "Description";
            this.ultraCalendarInfo1.DataBindingsForAppointments.StartDateTimeMember = "StartDateTime";
            this.ultraCalendarInfo1.DataBindingsForAppointments.EndDateTimeMember = "EndDateTime";
            this.ultraCalendarInfo1.DataBindingsForAppointments.AllDayEventMember = "AllDayEvent";
            this.ultraCalendarInfo1.DataBindingsForAppointments.ReminderEnabledMember = "ReminderEnabled";
            this.ultraCalendarInfo1.DataBindingsForAppointments.ReminderIntervalMember = "ReminderInterval";
            this.ultraCalendarInfo1.DataBindingsForAppointments.ReminderUnitsMember = "ReminderUnits";
            this.ultraCalendarInfo1.DataBindingsForAppointments.OwnerKeyMember = "OwnerKey";
            this.ultraCalendarInfo1.DataBindingsForAppointments.RecurrenceIdMember = "RecurrenceId";
            this.ultraCalendarInfo1.DataBindingsForAppointments.RecurrenceMember = "Recurrence";
            this.ultraCalendarInfo1.DataBindingsForAppointments.OriginalStartDateTimeMember = "OriginalStartDateTime";
            this.ultraCalendarInfo1.DataBindingsForAppointments.AllPropertiesMember = "AllProperties";
            this.ultraCalendarInfo1.DataBindingsForAppointments.DataKeyMember = "DataKey";
        }

        private void SetOwnerBindings()
        {
            // Bind the owners.
            this.ultraCalendarInfo1.DataBindingsForOwners.SetDataBinding(this.scheduleData, "Owners");
            this.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = this;

            // Specific members for keys and displayed text.
            this.ultraCalendarInfo1.DataBindingsForOwners.KeyMember = "Key";
            this.ultraCalendarInfo1.DataBindingsForOwners.NameMember = "Name";
            this.ultraCalendarInfo1.DataBindingsForOwners.EmailAddressMember = "EmailAddress";
            this.ultraCalendarInfo1.DataBindingsForOwners.VisibleMember = "Visible";
            this.ultraCalendarInfo1.DataBindingsForOwners.AllPropertiesMember = "AllProperties";
        }
        #endregion // Databinding


        private void InitializeScheduleProperties()
        {
            this.ultraMonthViewMulti1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraDayView1.CalendarInfo = this.ultraCalendarInfo1;

            // Enable recurring appointments
            this.ultraCalendarInfo1.AllowRecurringAppointments = true;

            // Set day view format properties
            this.ultraDayView1.GroupingStyle = DayViewGroupingStyle.Overlapped;
            this.ultraDayView1.ColumnScrolling = DayViewColumnScrolling.SmoothAndScroll;
            this.ultraDayView1.PreferredInViewColumnCount = 6;

            this.ultraDayView1.CalendarLook.SelectedAppointmentAppearance.BackColor = SystemColors.Highlight;
        }


        // Handles auto sizing of the grid columns in every band.
        private void AutoSizeGridColumns(UltraGrid grid)
        {
            foreach (UltraGridBand band in grid.DisplayLayout.Bands)
            {
                foreach (UltraGridColumn column in band.Columns)
                {
                    // Chaptered columns hold child rows rather than cell text, so they are not
                    // resized.
                    if (!column.IsChaptered)
                        column.PerformAutoResize(PerformAutoSizeType.VisibleRows);
                }
            }

        }

        // Handle any column settings for the grid.
        private void InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            // Both grids share this handler, so both get an add row at the bottom. Only the
            // appointment grid gets the settings below.
            e.Layout.Override.AllowAddNew = AllowAddNew.TemplateOnBottom;
            e.Layout.ScrollStyle = ScrollStyle.Immediate;
            // Only handle the Appointment Grid
            if (sender == AppointmentGrid)
            {
                e.Layout.Bands[0].Columns["Subject"].DefaultCellValue = Properties.Resources.NewAppointment;
                // As with the table defaults, these times are fixed when the layout initializes.
                e.Layout.Bands[0].Columns["StartDateTime"].DefaultCellValue = System.DateTime.Now;
                e.Layout.Bands[0].Columns["EndDateTime"].DefaultCellValue = System.DateTime.Now.AddHours(1);
                e.Layout.Bands[0].Columns["ReminderEnabled"].DefaultCellValue = false;
                e.Layout.Bands[0].Columns["AllDayEvent"].DefaultCellValue = false;

               
                UltraGridColumn dt = e.Layout.Bands[0].Columns["StartDateTime"];
                // The start and end columns each get their own calendar combo as a date editor.
                dt.EditorControl = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
                dt.Format = Properties.Resources.DateFormat;

                UltraGridColumn edt = e.Layout.Bands[0].Columns["EndDateTime"];
                edt.EditorControl = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
                edt.Format = Properties.Resources.DateFormat;

                e.Layout.Bands[0].Columns["OwnerKey"].Style = ColumnStyle.DropDown;
                // An owner is picked from the bound Owners table, which keeps the choices in step
                // with OwnersGrid edits.
                e.Layout.Bands[0].Columns["OwnerKey"].ValueList = this.OwnersDropDown;
            }
        }


        // To assist in generating unique owner names for the drop down and grid
        // we override the InitializeTemplateAddrow event.
        private void OwnersGrid_InitializeTemplateAddRow(object sender, Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs e)
        {
            // lastOwner starts at 0 and only increases, so each template row gets the next suffix:
            // 0, 1, 2 and so on.
            e.TemplateAddRow.Cells["Key"].Value = Properties.Resources.Owner + lastOwner;
            lastOwner++;
        }

        // Moves the scheduling component to the appointment of the active grid row.
        private void AppointmentGrid_AfterRowActivate(object sender, EventArgs e)
        {
            // Begin update on the day view to hide screen artifacts as the days change.
            this.ultraDayView1.BeginUpdate();

            // By default the UltraCalendarInfo listens to row change notifications
            // for the grids. We pay attention to the grid change notitication to
            // display the appropriate time slot.

            //Disable synchronizing the schedule and grid.
            this.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.AfterSelectedAppointmentsChange, false);

            // Get the current time for the appointment
            DateTime dt = (System.DateTime)this.AppointmentGrid.ActiveRow.Cells["StartDateTime"].Value;

            //Ensure that the owner's column is shown
            String ownerKey = this.AppointmentGrid.ActiveRow.Cells["OwnerKey"].Value.ToString();
            // An empty owner key falls back to the unassigned owner.
            Owner o = this.ultraCalendarInfo1.Owners.UnassignedOwner;
            if (ownerKey != "")
            {
                o = ultraCalendarInfo1.Owners[ownerKey];
            }

            // A single appointment or a series row's occurrence on its date is added to the date range and selected.
            // NOTE: Multi-recurrence appointments in the schedule return an list of 
            // "virtual" or temporal appointments used to show the current recurrance.
            // If we are binding to single element of the list the recurrance 
            // state on the grid will be modifed.
            // However, since the recurrence is not modified we simply highlight the associated appointment.
            this.ultraCalendarInfo1.SelectedDateRanges.Clear();
            //Set the date range to the current time.
            this.ultraCalendarInfo1.SelectedDateRanges.Add(dt, dt);

            // Ensure that the current owner is displayed in the scheduling component
            ultraDayView1.EnsureColumnInView(dt, o, false);
            ultraDayView1.EnsureTimeSlotVisible(dt, true);



            // Highlight the appointment that is to be viewed
            // Note, a grid row may represent two types of appointments.
            // 1. An appointment with no recurrence (this is a true appointment in the
            //    schedule.
            //
            // 2. An appointment with a recurrence. The grid row represents the
            //    recurrance seriest. It DOES NOT represent the actual appointment instances.
            //    In this case, the series' occurrence on the row's date is selected.
            this.ultraCalendarInfo1.SelectedAppointments.Clear();
            // A range from dt to dt returns only appointments for this owner that cover the
            // row's start time.
            foreach (Appointment app in ultraCalendarInfo1.GetAppointmentsInRange(dt,dt,o))
            {
                // When the appointment is bound to the appropriate row
                // In the case of multiple recurrance instances, get the series appointment
                if (app.BindingListIndex == this.AppointmentGrid.ActiveRow.ListIndex ||
                    (app.RecurringAppointmentRoot != null && app.RecurringAppointmentRoot.BindingListIndex == this.AppointmentGrid.ActiveRow.ListIndex))
                {
                    // Adding to the selection would raise AfterSelectedAppointmentsChange,
                    // which moves the grid. That event is turned off for the whole handler, so
                    // this loop cannot reactivate the grid row and re-enter.
                    this.ultraCalendarInfo1.SelectedAppointments.Add(app);
                }
            }
            // Turn synchronization logic back on after we have completed moving the scheduling componnet.
            this.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.AfterSelectedAppointmentsChange, true);

            // Allow scheduling component to update the display.
            this.ultraDayView1.EndUpdate();
        }

        // Only approve valid owner names. The KeyedSubObjectCollection does not
        // allow duplicate keys to be added.
        private void ultraCalendarInfo1_OwnerDataError(object sender, Infragistics.Win.UltraWinSchedule.OwnerDataErrorEventArgs e)
        {
            // In order to enforce our duplicate names in the grid while the object
            // is being entered we will put a check on the key value as it is
            // being changed.
            if (e.PropertyId == Infragistics.Win.UltraWinSchedule.OwnersDataBindingPropertyId.Key)
            {
                string owner = e.BoundValue.ToString();
                // If the item already exists do not allow the change
                if (this.ultraCalendarInfo1.Owners.Exists(owner))
                {
                    // The user will be allowed to make changes, but the data source 
                    // won't be updated with duplicate entries.  Refreshing the display
                    // will undo the user's change.
                    e.ShowMessageBox = false;
                    // Use a string builder to give the user a message
                    StringBuilder sb = new StringBuilder();
                    // The duplicate key is shown in the message. The data source keeps its earlier
                    // value.
                    sb.AppendFormat(Properties.Resources.OwnerErrorMessage, owner);


                    MessageBox.Show(this, sb.ToString(), Properties.Resources.OwnerErrorTitle);
                }
            }
        }

        // Handle any owner additions.  In this case we will set the owner to visible.
        // For better visual display a client can provide a custom owner, or color
        // properties  for the owner.
        private void ultraCalendarInfo1_OwnerDataInitialized(object sender, Infragistics.Win.UltraWinSchedule.OwnerDataInitializedEventArgs e)
        {
            // This is set on every owner as it is initialized from its row.
            e.Owner.Visible = true;

            // Since the grid allows owners with bad keys to be entered, we 
            // can't reply on the grid to have a valid key, so intialize the key
            // with the value we currently have
            if (e.Owner.Name == null || e.Owner.Name.Length == 0)
            {
                // The seeded owners have no Name, so each one displays its key.
                e.Owner.Name = e.Owner.Key;
            }

        }

        // Handle errors such as bad dates, etc. UltraCalendarInfo can handle null owners.  See
        // OwnerDataErrorEvents for more information.
        private void ultraCalendarInfo1_AppointmentDataError(object sender, Infragistics.Win.UltraWinSchedule.AppointmentDataErrorEventArgs e)
        {
            // This particular event may not be that effective since the error may have occurred earlier in the change sequence
            // In this case, by preventing the message box and by fixing the data object that may not let the user be notified
            // that the underlying data source can not be modified since it represents db views.
            e.ShowMessageBox = false;
            // Missing values are repaired only when the user answers Yes. No leaves the row as it
            // was entered.
            if (MessageBox.Show(this, Properties.Resources.AddFailed,
                Properties.Resources.ErrorTitle, MessageBoxButtons.YesNo) == DialogResult.Yes)
            {
                // The binding source is a DataTable, so each bound list object is a DataRowView.
                DataRow bad = ((DataRowView)e.Appointment.BindingListObject).Row;

                // All these errors are tested before the appointment is modified
                if (bad["Subject"] == DBNull.Value)
                {
                    e.Appointment.Subject = Properties.Resources.ErrorAppointment;
                }
                if (bad["StartDateTime"] == DBNull.Value)
                {
                    // The start is repaired before the end check, because the end is rebuilt from
                    // the start.
                    e.Appointment.StartDateTime = DateTime.Now;
                }
                // Besides a missing end, a zero or negative duration is also repaired.
                if (bad["EndDateTime"] == DBNull.Value ||
                    (DateTime)bad["EndDateTime"] <= (DateTime)bad["StartDateTime"])
                {
                    // The end becomes one hour after the start; for example, a start of 14:00
                    // gives an end of 15:00.
                    e.Appointment.EndDateTime = e.Appointment.StartDateTime.AddHours(1);
                }
            }
        }

        // Initialize color
        private void ultraCalendarInfo1_AppointmentDataInitialized(object sender, Infragistics.Win.UltraWinSchedule.AppointmentDataInitializedEventArgs e)
        {
            e.Appointment.BarColor = System.Drawing.Color.Yellow;
        }

        // Synchronize the scheduling component and the grid.
        private void ultraCalendarInfo1_AfterSelectedAppointmentsChange(object sender, EventArgs e)
        {
            // An empty selection leaves the grid row where it is.
            if (this.ultraCalendarInfo1.SelectedAppointments.Count > 0)
            {
                // Disable grid synchronization due to the change in the grid.
                // Calendar info can sychronize associated appointments.
                this.AppointmentGrid.EventManager.SetEnabled(Infragistics.Win.UltraWinGrid.GridEventIds.AfterRowActivate, false);
                int index = -1;
                // Occurrences of a series map back to the root's row, because the grid holds one
                // row per series.
                if (this.ultraCalendarInfo1.SelectedAppointments[0].RecurringAppointmentRoot == null)
                {
                    // This appointment is not recurring so wee can just use the bind index.
                    index = this.ultraCalendarInfo1.SelectedAppointments[0].BindingListIndex;
                }
                else
                {
                    // This appointment is recuring, so we need the root appointment.
                    index = this.ultraCalendarInfo1.SelectedAppointments[0].RecurringAppointmentRoot.BindingListIndex;
                }
                // Moving the form's currency manager moves the grid's active row, because the grid
                // and the calendar bindings share the form's BindingContext. AfterRowActivate is
                // switched off above so this move does not send the calendar back into
                // AppointmentGrid_AfterRowActivate.
                BindingContext[this.scheduleData, "Appointments"].Position = index;
                this.AppointmentGrid.EventManager.SetEnabled(Infragistics.Win.UltraWinGrid.GridEventIds.AfterRowActivate, true);
            }
        }
    }
}
