/*
 * A Windows Forms screen that builds an in-memory DataSet with an Owners table and an Appointments
 * table of random test data, binds both tables to a schedule component and to two grids, and keeps
 * the grid's active row and the calendar's selected appointment in step. Form1Load runs the setup
 * in a fixed order: build the data, wire the day and month views to the calendar info, bind the
 * tables, and only then add recurrences to appointments the binding has created. Row changes in
 * the appointment grid select the matching appointment in the day view, and selection changes in
 * the views move the grid's current position. Each direction disables the other side's event while
 * it works, so the two handlers do not trigger each other. Edits to an owner's Visible cell are
 * pushed to the calendar at once.
 */
using System;
using System.Data;
using System.Text;
using System.Windows.Forms;
using Infragistics;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using DataBinding.Properties;

namespace DataBinding
{
  public class DataBinding : System.Windows.Forms.Form
  {
    /// <summary>
    /// A fixed seed makes Rnd yield the same sequence on every run, so the generated appointments
    /// come out the same each time the form loads.
    /// </summary>
    private const int RandomSeed = 0;
    /// <summary>
    /// CreateAppointments makes this many rows; AddAppointmentRecurrances reads the first 10 of
    /// them, so the count must stay at 10 or more.
    /// </summary>
    private const int InitialAppointmentCount = 200;

    /// <summary>
    /// Static, so every form in the process draws from one sequence; a second form instance gets
    /// different appointments than the first.
    /// </summary>
    private static readonly Random Rnd            = new Random( RandomSeed );
    private static readonly String[] Owners       = new string[]
    {
      "Andrew", "Bob", "Chris", "Donna", "Edward", "Felicia", "Greg", "Harold", "Iris",
      "Joe", "Kelly", "Laura", "Mike", "Nick", "Ophelia", "Peter", "Quentin", "Robert",
      "Sarah", "Tara", "Uma", "Victor", "Wendy", "Xavier", "Yale", "Zach"
    };

    /// <summary>
    /// Counter appended to new owner keys in the owners grid's add row; it only grows, so each
    /// template row gets a different suffix.
    /// </summary>
    private int _lastOwner = 0;
    /// <summary>
    /// Replaced in Form1Load by the set from CreateScheduleData; the grids, drop-down, calendar
    /// bindings and the CurrencyManager lookup all refer to that later instance.
    /// </summary>
    private DataSet _scheduleData = new DataSet();

    #region Dispose

    private System.ComponentModel.IContainer components;
    #endregion // Dispose

    #region Constructor

    public DataBinding()
    {
      // Controls must exist before the handlers below can be attached to them.
      InitializeComponent();

      // Set event handlers
      this.AppointmentGrid.InitializeLayout += new InitializeLayoutEventHandler(this.AppointmentGrid_InitializeLayout);
      // Paired with ultraCalendarInfo1_AfterSelectedAppointmentsChange at 49 to sync the grid and
      // the views in both directions.
      this.AppointmentGrid.AfterRowActivate += new EventHandler(this.AppointmentGrid_AfterRowActivate);
      this.OwnersGrid.InitializeLayout += new InitializeLayoutEventHandler(this.OwnersGrid_InitializeLayout);
      this.OwnersGrid.InitializeTemplateAddRow += new Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventHandler(this.OwnersGrid_InitializeTemplateAddRow);
      this.OwnersGrid.CellChange += new CellEventHandler(this.OwnersGrid_CellChange);
      this.ultraCalendarInfo1.OwnerDataError += new Infragistics.Win.UltraWinSchedule.OwnerDataErrorEventHandler(ultraCalendarInfo1_OwnerDataError);
      this.ultraCalendarInfo1.OwnerDataInitialized += new Infragistics.Win.UltraWinSchedule.OwnerDataInitializedEventHandler(ultraCalendarInfo1_OwnerDataInitialized);
      this.ultraCalendarInfo1.AppointmentDataInitialized += new Infragistics.Win.UltraWinSchedule.AppointmentDataInitializedEventHandler(ultraCalendarInfo1_AppointmentDataInitialized);
      this.ultraCalendarInfo1.AfterSelectedAppointmentsChange += new System.EventHandler(this.ultraCalendarInfo1_AfterSelectedAppointmentsChange);
    }

    #endregion //Constructor

    #region Event Handlers
    private void Form1Load(object sender, System.EventArgs e)
    {
      // The order matters: the tables must exist before SetDataBindings, and
      // AllowRecurringAppointments must be set before recurrences are added.
      // AddAppointmentRecurrances indexes ultraCalendarInfo1.Appointments, which is filled only
      // once the appointment binding is in place.
      this.InitializeForm();
      this._scheduleData = this.CreateScheduleData();
      this.InitializeScheduleProperties();
      this.SetDataBindings();
      this.AddAppointmentRecurrances();
      this.AppointmentGrid.SetDataBinding(this._scheduleData, "Appointments");
      this.OwnersGrid.SetDataBinding(this._scheduleData, "Owners");
      // The drop-down hands back the Key column, which is what the appointment grid's OwnerKey
      // column stores.
      this.OwnersDropDown.ValueMember = "Key";
      this.OwnersDropDown.SetDataBinding(this._scheduleData, "Owners");
      // Sizing runs after binding so there are visible rows to measure.
      this.AutoSizeGridColumns(this.AppointmentGrid);
      this.AutoSizeGridColumns(this.OwnersGrid);
    }

    private void AppointmentGrid_InitializeLayout(object sender, InitializeLayoutEventArgs e)
    {
      // This handler is attached only to AppointmentGrid in the constructor, so the else branch is
      // the one that runs.
      e.Layout.CaptionVisible = Infragistics.Win.DefaultableBoolean.True;
      e.Layout.CaptionAppearance.FontData.SizeInPoints = 10;
      e.Layout.Override.AllowAddNew = AllowAddNew.FixedAddRowOnTop;
      e.Layout.ScrollStyle = ScrollStyle.Immediate;
      e.Layout.ViewStyleBand = ViewStyleBand.Vertical;

      if (sender.Equals(this.OwnersGrid))
      {
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;
      }
      else
      {
        // These defaults fill the grid's fixed add row. DateTime.Now is read when the layout
        // initializes, not when a row is added, so a new row's start may lie in the past.
        e.Layout.Bands[0].Columns["Subject"].DefaultCellValue     = Properties.Resources.NewAppointment;
        e.Layout.Bands[0].Columns["StartDateTime"].DefaultCellValue = DateTime.Now;
        e.Layout.Bands[0].Columns["EndDateTime"].DefaultCellValue  = DateTime.Now.AddHours(1);
        e.Layout.Bands[0].Columns["ReminderEnabled"].DefaultCellValue = false;
        e.Layout.Bands[0].Columns["AllDayEvent"].DefaultCellValue  = false;

        UltraGridColumn startColumn = e.Layout.Bands[0].Columns["StartDateTime"];
        startColumn.EditorComponent = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
        startColumn.Format = Properties.Resources.DateFormat;

        UltraGridColumn endColumn = e.Layout.Bands[0].Columns["EndDateTime"];
        endColumn.EditorComponent = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
        endColumn.Format = Properties.Resources.DateFormat;

        // A DropDownList tied to OwnersDropDown limits OwnerKey to keys already in the Owners
        // table.
        e.Layout.Bands[0].Columns["OwnerKey"].Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList;
        e.Layout.Bands[0].Columns["OwnerKey"].ValueList = OwnersDropDown;

        e.Layout.Bands[0].Columns["Subject"].Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString;
        // Start and end may not be cleared, because AppointmentGrid_AfterRowActivate casts
        // StartDateTime straight to DateTime.
        e.Layout.Bands[0].Columns["StartDateTime"].Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow;
        e.Layout.Bands[0].Columns["EndDateTime"].Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow;
      }
    }

    private void AppointmentGrid_AfterRowActivate(object sender, EventArgs e)
    {
      // Batches the view changes below into one repaint; every exit path must reach a matching
      // EndUpdate.
      this.ultraDayView1.BeginUpdate();
      // prevent the after selected events from recursive reentrance
      this.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.AfterSelectedAppointmentsChange, false);

      #region Row cell access via the grid (recomeded)
      // The cell text comes from the grid's row, so it reflects the row as shown, including any
      // sort order.
      DateTime start = (DateTime) this.AppointmentGrid.ActiveRow.Cells["StartDateTime"].Value;
      // A DBNull OwnerKey gives "" from ToString, and the check below then keeps the unassigned
      // owner.
      String ownerKey = this.AppointmentGrid.ActiveRow.Cells["OwnerKey"].Value.ToString();
      #endregion // Row cell access via the grid (recomeded)

      // Locate the owner
      Owner owner = this.ultraCalendarInfo1.Owners.UnassignedOwner;     
      if (ownerKey != "")
      {
        owner = this.ultraCalendarInfo1.Owners[ownerKey];
      }

      // The early return must undo both the event suppression and BeginUpdate, just as the normal
      // path does at the end.
      if (!owner.Visible) // Required since active cell is not re-set when owner is made visible/invisible
      {
        this.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.AfterSelectedAppointmentsChange, true);
        this.ultraDayView1.EndUpdate();
        return;
      }

      // Single and recurring rows alike move the views and select the row's appointment, or for a
      // recurring row its occurrence on that date.
      this.ultraCalendarInfo1.SelectedDateRanges.Clear();
      // A range of one day, start to start, so the month view selects that date and the day view
      // shows it.
      this.ultraCalendarInfo1.SelectedDateRanges.Add( start, start );
      this.ultraDayView1.EnsureColumnInView ( start, owner, false );
      this.ultraDayView1.EnsureTimeSlotVisible( start, true );
      this.ultraCalendarInfo1.SelectedAppointments.Clear();      
      // For a recurring row, the row's start date finds the occurrence on that day. That
      // occurrence has no list index of its own, so it matches through RecurringAppointmentRoot.
      // For example, a root at list index 3 with daily occurrences: the occurrence on the root's
      // start date is selected when row 3 is active.
      foreach (Appointment appointment in this.ultraCalendarInfo1.GetAppointmentsInRange(start, start, owner))
      {
        if ( appointment.BindingListIndex == this.AppointmentGrid.ActiveRow.ListIndex ||
            ( appointment.RecurringAppointmentRoot != null && appointment.RecurringAppointmentRoot.BindingListIndex == this.AppointmentGrid.ActiveRow.ListIndex ) )
        {
          this.ultraCalendarInfo1.SelectedAppointments.Add( appointment );
        }
      }

      this.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.AfterSelectedAppointmentsChange, true);
      this.ultraDayView1.EndUpdate();
    }

    private void OwnersGrid_InitializeLayout(object sender, InitializeLayoutEventArgs e)
    {
      // Keys come only from OwnersGrid_InitializeTemplateAddRow; blocking edits stops a user
      // typing over a key that appointments refer to by OwnerKey.
      e.Layout.Bands[0].Columns["Key"].CellActivation = Activation.NoEdit;    

      // Hide the AllProperties column of the OwnersGrid from the data bound to the schedule
      e.Layout.Bands[0].Columns["AllProperties"].Hidden = true;
    }

    private void OwnersGrid_InitializeTemplateAddRow(object sender, Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs e)
    {
      // Appends the counter to the Owner resource text, so the first add row gets suffix 0 and the
      // next gets 1. If that key is already taken, the calendar raises OwnerDataError.
      e.TemplateAddRow.Cells["Key"].Value = Properties.Resources.Owner + this._lastOwner;
      this._lastOwner++;
    }

    private void OwnersGrid_CellChange(object sender, CellEventArgs e)
    {
      if (e.Cell.Column.Key == "Visible")
      {
        // The changing cell lies in the active row, so the active row's Key names the owner to
        // update.
        String ownerKey = ((System.Object)OwnersGrid.ActiveRow.Cells["Key"].Value).ToString();
        Owner owner = ultraCalendarInfo1.Owners[ownerKey];
        // Cell.Text holds the edited text before it is saved to the row; Boolean.Parse accepts
        // only "True" or "False" (any case) and throws on other text.
        Boolean newVisible = Boolean.Parse(e.Cell.Text);
        // Setting Visible on the Owner object shows or hides its column in the grouped day view at
        // once, rather than waiting for the row edit to be committed.
        owner.Visible = newVisible;
      }
    }
    #endregion //Event Handlers

    #region UltraCalendar Event Handlers

    private void ultraCalendarInfo1_OwnerDataError(object sender, Infragistics.Win.UltraWinSchedule.OwnerDataErrorEventArgs e)
    {
      // Only key errors where the key already exists get a custom message; other errors keep the
      // component's default handling.
      if ( e.PropertyId == Infragistics.Win.UltraWinSchedule.OwnersDataBindingPropertyId.Key )
      {
        String ownerKey = ( (System.Object) e.BoundValue ).ToString();
        if ( this.ultraCalendarInfo1.Owners.Exists( ownerKey ) )
        {
          // Turns off the built-in message box so the user sees only the formatted one below.
          e.ShowMessageBox = false;
          StringBuilder message = new StringBuilder();
          message.AppendFormat( Properties.Resources.OwnerErrorMessage, ownerKey );
          System.Windows.Forms.MessageBox.Show( this, message.ToString(), Properties.Resources.OwnerErrorTitle );
        }        
      }
    }

    private void ultraCalendarInfo1_OwnerDataInitialized(object sender, Infragistics.Win.UltraWinSchedule.OwnerDataInitializedEventArgs e)
    {
      // Initial owners are added with a DBNull Name, so each of them takes its key, such as
      // "Andrew", as the display name.
      if ( String.IsNullOrEmpty( e.Owner.Name ) )
      {
        e.Owner.Name = e.Owner.Key;
      }
    }

    private void ultraCalendarInfo1_AppointmentDataInitialized(object sender, Infragistics.Win.UltraWinSchedule.AppointmentDataInitializedEventArgs e)
    {
      // Runs for each appointment created from a bound row; AddAppointmentRecurrances later
      // recolors the first 10 green.
      e.Appointment.BarColor = System.Drawing.Color.Yellow;
    }

    private void ultraCalendarInfo1_AfterSelectedAppointmentsChange(object sender, System.EventArgs e)
    {
      // With nothing selected the grid position is left unchanged; only the first selected
      // appointment drives the grid.
      if ( this.ultraCalendarInfo1.SelectedAppointments.Count > 0 )
      {
        // Prevent the binded DataGrid active row changed event.
        this.AppointmentGrid.EventManager.SetEnabled( GridEventIds.AfterRowActivate, false );

        // Both branches give a list index in the Appointments table. An occurrence maps to its
        // root's row, since occurrences have no row of their own.
        int index = -1;
        if ( this.ultraCalendarInfo1.SelectedAppointments[0].RecurringAppointmentRoot == null ) // It is a normal appointment.
        {
          index = this.ultraCalendarInfo1.SelectedAppointments[0].BindingListIndex;
        }
        else // Recurring appointment return Root appointment index.
        {
          index = this.ultraCalendarInfo1.SelectedAppointments[0].RecurringAppointmentRoot.BindingListIndex;
        }

        ( (CurrencyManager)this.BindingContext[this._scheduleData, "Appointments"] ).Position = index;

        // Turned back on only inside the if, which is the only place it was turned off.
        this.AppointmentGrid.EventManager.SetEnabled( GridEventIds.AfterRowActivate, true );
      }
    }

    #endregion // UltraCalendar Event Handlers
    
    #region InitializeForm

    public void InitializeForm()
    {
      this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
      // Takes the two splitters; the final argument is passed as null.
      FormManager.LoadImagesFor( this, this.SplitterTop, this.SplitterRight, null );

      // Initialize sample information
      this.sampleInfo.SampleDescription    = global::DataBinding.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
      this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
      this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
      this.sampleInfo.SampleTitle          = Properties.Resources.CodeViewerTitle;
    }

    #endregion // InitializeForm

    #region SetDataBindings

    /// <summary>
    /// The appointment bindings are set before the owner bindings; both bind to the same
    /// _scheduleData instance the grids use.
    /// </summary>
    private void SetDataBindings()
    {
      this.SetAppointmentBindings();
      this.SetOwnerBindings();
    }

    private void SetAppointmentBindings()
    {
      // Each Member string below must match a column name in CreateAppointmentsDataTable. Renaming
      // a column means changing it here, there, and in the grid layout keys.
      this.ultraCalendarInfo1.DataBindingsForAppointments.SetDataBinding( this._scheduleData, "Appointments" );
      // Using the form as BindingContextControl puts the calendar on the same CurrencyManager that
      // ultraCalendarInfo1_AfterSelectedAppointmentsChange moves.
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
      // Owners are bound by Key, the same value each appointment's OwnerKey refers to.
      this.ultraCalendarInfo1.DataBindingsForOwners.SetDataBinding( this._scheduleData, "Owners" );
      this.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = this;
      this.ultraCalendarInfo1.DataBindingsForOwners.KeyMember = "Key";
      this.ultraCalendarInfo1.DataBindingsForOwners.NameMember = "Name";
      this.ultraCalendarInfo1.DataBindingsForOwners.EmailAddressMember = "EmailAddress";
      this.ultraCalendarInfo1.DataBindingsForOwners.VisibleMember = "Visible";
      this.ultraCalendarInfo1.DataBindingsForOwners.AllPropertiesMember = "AllProperties";
    }

    #endregion // SetDataBindings

    #region InitializeScheduleProperties
    private void InitializeScheduleProperties()
    {
      // Set up any bindings.
      this.ultraMonthViewMulti1.CalendarInfo = this.ultraCalendarInfo1;
      this.ultraDayView1.CalendarInfo        = this.ultraCalendarInfo1;

      this.ultraCalendarInfo1.AllowRecurringAppointments = true;
      // Grouped style gives each visible owner its own column, which EnsureColumnInView in
      // AppointmentGrid_AfterRowActivate scrolls to.
      this.ultraDayView1.GroupingStyle                   = DayViewGroupingStyle.Grouped;
      this.ultraDayView1.ColumnScrolling                 = DayViewColumnScrolling.ShowAll;
      this.ultraDayView1.PreferredInViewColumnCount      = 6;
      this.ultraDayView1.CalendarLook.SelectedAppointmentAppearance.BackColor = System.Drawing.SystemColors.Highlight;
    }
    #endregion // InitializeScheduleProperties

    #region DataBinding
    /// <summary>
    /// Column defaults apply to rows added through the table. DateTime.Now is read once here, so
    /// every later new row gets the load time, not the time it was added.
    /// </summary>
    private DataTable CreateAppointmentsDataTable()
    {
      DataTable appointmentsTable = new DataTable
      {
        Columns = { { "Subject", typeof( String ) }   }
      };

      appointmentsTable.Columns["Subject"].DefaultValue      = Properties.Resources.NewAppointment;
      appointmentsTable.Columns.Add( "StartDateTime", typeof( System.DateTime ) );
      appointmentsTable.Columns["StartDateTime"].DefaultValue = DateTime.Now;
      appointmentsTable.Columns.Add( "EndDateTime", typeof( System.DateTime ) );
      appointmentsTable.Columns["EndDateTime"].DefaultValue  = DateTime.Now.AddHours(1);
      appointmentsTable.Columns.Add( "Description", typeof( String ) );
      appointmentsTable.Columns.Add( "AllDayEvent", typeof(Boolean) );
      appointmentsTable.Columns["AllDayEvent"].DefaultValue  = false;
      appointmentsTable.Columns.Add( "ReminderEnabled", typeof( Boolean ) );
      appointmentsTable.Columns["ReminderEnabled"].DefaultValue  = false;
      appointmentsTable.Columns.Add( "ReminderInterval", typeof( int ) );
      appointmentsTable.Columns.Add( "ReminderUnits", typeof( int ) );
      appointmentsTable.Columns.Add( "OwnerKey", typeof( String ) );
      appointmentsTable.Columns.Add( "RecurrenceId", typeof( Guid ) );
      // Recurrence and AllProperties are byte arrays that the calendar fills and reads through its
      // binding members.
      appointmentsTable.Columns.Add( "Recurrence", typeof( Byte[] ) );
      appointmentsTable.Columns.Add( "OriginalStartDateTime", typeof( System.DateTime ) );
      appointmentsTable.Columns.Add( "DataKey", typeof( String ) );
      appointmentsTable.Columns.Add( "AllProperties", typeof( Byte[] ) );
      
      return appointmentsTable;
    }

    private DataTable CreateOwnersDataTable()
    {
      // Columns are in the order CreateOwners relies on when it adds rows by position.
      DataTable ownersTable = new DataTable
      {
        Columns = { { "Key", typeof( String ) }, 
                    { "Name", typeof( String ) },
                    { "EmailAddress", typeof( String ) },
                    { "Visible", typeof( Boolean ) },
                    { "AllProperties", typeof( Byte[] ) }
                  }
      };

      return ownersTable;
    }

    private DataSet CreateScheduleData()
    {
      // Owners are added before Appointments, so the owner keys exist when the appointment binding
      // resolves OwnerKey values.
      DataSet scheduleData = new DataSet();

      DataTable ownersTable = this.CreateOwnersDataTable();
      ownersTable.TableName = "Owners";
      this.CreateOwners( ownersTable );
      scheduleData.Tables.Add( ownersTable );

      DataTable appointmentsTable = this.CreateAppointmentsDataTable();
      appointmentsTable.TableName = "Appointments";
      this.CreateAppointments( appointmentsTable );
      scheduleData.Tables.Add( appointmentsTable );

      return scheduleData;
    }

    private void CreateOwners( DataTable ownerTable )
    {
      // BeginInit/EndInit bracket the bulk load, and AcceptChanges marks the seeded rows Unchanged
      // so they are not pending additions.
      ownerTable.BeginInit();

      ownerTable.Rows.Clear();
      
      for ( int index = 0; index < Owners.Length; ++index )
      {
        // The four values go to Key, Name, EmailAddress and Visible in that order; AllProperties
        // gets no value, and every owner starts visible.
        ownerTable.Rows.Add(new Object[] { Owners[index], DBNull.Value, DBNull.Value, true  } );
      }

      ownerTable.AcceptChanges();
      ownerTable.EndInit();
    }

    private void CreateAppointments( DataTable appointmentTable )
    {
      appointmentTable.BeginInit();

      appointmentTable.Rows.Clear();

      for ( int index = 0; index < InitialAppointmentCount; ++index )
      {
        DataRow row = appointmentTable.NewRow();

        row["Subject"] = Properties.Resources.Appointment + index;

        DateTime start;
        DateTime end;
        int owner;
     
        // Example trace: Next(-10, 10) yields -10 to 9, so a draw of 3 puts the day three days
        // ahead at the current time of day. A start draw of 60 adds an hour, and an end draw of 30
        // makes a 30-minute appointment. End is always 5 to 179 minutes after start.
        DateTime startDay = DateTime.Now;
        startDay = startDay.AddDays( Rnd.Next( -10, 10 ) );

        start = startDay.AddMinutes( Rnd.Next( 5, 180 ) );
        row["StartDateTime"] = start;

        end = start.AddMinutes( Rnd.Next( 5, 180 ) );
        row["StartDateTime"] = start;
        row["EndDateTime"] = end;

        // Next(0, Owners.Length) yields 0 to 25, so every OwnerKey is one of the seeded owner
        // keys.
        owner = Rnd.Next( 0, Owners.Length );
        row["OwnerKey"] = Owners[owner];

        appointmentTable.Rows.Add( row );
      }

      appointmentTable.AcceptChanges();
      appointmentTable.EndInit();
    }

    #endregion //DataBinding
    
    #region AddAppointmentRecurrances
    private void AddAppointmentRecurrances()
    {
      // For the first 10 appointments, add a Daily recurrence of 10 occurrences.
      for ( int index = 0; index < 10; ++index )
      {
        // Indexes the calendar's bound appointment collection, which exists only after
        // SetDataBindings, and needs at least 10 entries.
        Appointment appointment = this.ultraCalendarInfo1.Appointments[index];
        
        // Each of the 10 roots repeats daily for 10 occurrences, starting from its own start time.
        AppointmentRecurrence appointmentRecurrence = new AppointmentRecurrence()
        {
          PatternFrequency     = RecurrencePatternFrequency.Daily,
          RangeLimit           = RecurrenceRangeLimit.SpecifiedNumberOfOccurrences,
          RangeMaxOccurrences  = 10
        };
 
        appointment.Recurrence = appointmentRecurrence;
        // Green overrides the yellow set in ultraCalendarInfo1_AppointmentDataInitialized, marking
        // the recurring roots.
        appointment.BarColor   = System.Drawing.Color.Green;
      }
    }
    #endregion // AddAppointmentRecurrances

    #region Utility Functions

    private void AutoSizeGridColumns( UltraGrid grid )
    {
      foreach ( UltraGridBand band in grid.DisplayLayout.Bands )
      {
        foreach ( UltraGridColumn column in band.Columns )
        {
          // Chaptered columns hold child bands rather than values, so they are skipped.
          if ( ! column.IsChaptered )
          {
            // Width fits the rows currently visible, not the whole table.
            column.PerformAutoResize( PerformAutoSizeType.VisibleRows );
          }
        }
      }
    }

    #endregion //Utility Functions

    #region Windows Form Designer generated code
    /// <summary>
    /// Clean up any resources being used.
    /// </summary>
    protected override void Dispose( bool disposing )
    {
      // Only a disposing call releases the components container; a finalizer call skips it.
      if( disposing )
      {
        if(components != null)
        {
          components.Dispose();
        }
      }
      base.Dispose( disposing );
    }

    private void InitializeComponent()
    {
      this.components = new System.ComponentModel.Container();
      Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance24 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance35 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance36 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance37 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance38 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance39 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance40 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance41 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance42 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance43 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance44 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance45 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance46 = new Infragistics.Win.Appearance();
      Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
      System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager( typeof( DataBinding ) );
      this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager( this.components );
      this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
      this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
      this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
      this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
      this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
      this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
      this.ultraDayView1 = new Infragistics.Win.UltraWinSchedule.UltraDayView();
      this.ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo( this.components );
      this.ultraMonthViewMulti1 = new Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti();
      this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
      this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
      this.OwnersDropDown = new Infragistics.Win.UltraWinGrid.UltraDropDown();
      this.OwnersGrid = new Infragistics.Win.UltraWinGrid.UltraGrid();
      this.AppointmentGrid = new Infragistics.Win.UltraWinGrid.UltraGrid();
      this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
      this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
      this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
      ( (System.ComponentModel.ISupportInitialize)( this.ultraFormManager1 ) ).BeginInit();
      this.MainPanel.ClientArea.SuspendLayout();
      this.MainPanel.SuspendLayout();
      this.PanelCenter.ClientArea.SuspendLayout();
      this.PanelCenter.SuspendLayout();
      ( (System.ComponentModel.ISupportInitialize)( this.ultraDayView1 ) ).BeginInit();
      ( (System.ComponentModel.ISupportInitialize)( this.ultraMonthViewMulti1 ) ).BeginInit();
      this.PanelRight.ClientArea.SuspendLayout();
      this.PanelRight.SuspendLayout();
      ( (System.ComponentModel.ISupportInitialize)( this.OwnersDropDown ) ).BeginInit();
      ( (System.ComponentModel.ISupportInitialize)( this.OwnersGrid ) ).BeginInit();
      ( (System.ComponentModel.ISupportInitialize)( this.AppointmentGrid ) ).BeginInit();
      this.PanelTop.ClientArea.SuspendLayout();
      this.PanelTop.SuspendLayout();
      this.SuspendLayout();
      // 
      // ultraFormManager1
      // 
      this.ultraFormManager1.Form = this;
      this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixedSizeThin;
      this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
      // 
      // _CardView_UltraFormManager_Dock_Area_Left
      // 
      this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
      this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
      this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
      this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
      this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
      this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
      resources.ApplyResources( this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left" );
      this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
      // 
      // _CardView_UltraFormManager_Dock_Area_Right
      // 
      this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
      this._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
      this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
      this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
      this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
      this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
      resources.ApplyResources( this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right" );
      this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
      // 
      // _CardView_UltraFormManager_Dock_Area_Top
      // 
      this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
      this._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
      this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
      this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
      this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
      resources.ApplyResources( this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top" );
      this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
      // 
      // _CardView_UltraFormManager_Dock_Area_Bottom
      // 
      this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
      this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
      this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
      this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
      this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
      this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
      resources.ApplyResources( this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom" );
      this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
      // 
      // MainPanel
      // 
      // 
      // MainPanel.ClientArea
      // 
      this.MainPanel.ClientArea.Controls.Add( this.PanelCenter );
      this.MainPanel.ClientArea.Controls.Add( this.SplitterRight );
      this.MainPanel.ClientArea.Controls.Add( this.PanelRight );
      this.MainPanel.ClientArea.Controls.Add( this.SplitterTop );
      this.MainPanel.ClientArea.Controls.Add( this.PanelTop );
      resources.ApplyResources( this.MainPanel, "MainPanel" );
      this.MainPanel.Name = "MainPanel";
      // 
      // PanelCenter
      // 
      this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
      // 
      // PanelCenter.ClientArea
      // 
      this.PanelCenter.ClientArea.Controls.Add( this.ultraDayView1 );
      this.PanelCenter.ClientArea.Controls.Add( this.ultraMonthViewMulti1 );
      resources.ApplyResources( this.PanelCenter, "PanelCenter" );
      this.PanelCenter.Name = "PanelCenter";
      // 
      // ultraDayView1
      // 
      this.ultraDayView1.CalendarInfo = this.ultraCalendarInfo1;
      resources.ApplyResources( this.ultraDayView1, "ultraDayView1" );
      this.ultraDayView1.Name = "ultraDayView1";
      // 
      // ultraCalendarInfo1
      // 
      this.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = this;
      this.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = this;
      // 
      // ultraMonthViewMulti1
      // 
      resources.ApplyResources( this.ultraMonthViewMulti1, "ultraMonthViewMulti1" );
      this.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window;
      this.ultraMonthViewMulti1.CalendarInfo = this.ultraCalendarInfo1;
      this.ultraMonthViewMulti1.MonthDimensions = new System.Drawing.Size( 3, 1 );
      this.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1";
      // 
      // SplitterRight
      // 
      this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
      resources.ApplyResources( this.SplitterRight, "SplitterRight" );
      this.SplitterRight.Name = "SplitterRight";
      this.SplitterRight.RestoreExtent = 250;
      // 
      // PanelRight
      // 
      this.PanelRight.AutoScroll = true;
      this.PanelRight.AutoScrollMinSize = new System.Drawing.Size( 0, 498 );
      this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
      // 
      // PanelRight.ClientArea
      // 
      this.PanelRight.ClientArea.Controls.Add( this.OwnersDropDown );
      this.PanelRight.ClientArea.Controls.Add( this.OwnersGrid );
      this.PanelRight.ClientArea.Controls.Add( this.AppointmentGrid );
      resources.ApplyResources( this.PanelRight, "PanelRight" );
      this.PanelRight.Name = "PanelRight";
      // 
      // OwnersDropDown
      // 
      appearance1.BackColor = System.Drawing.SystemColors.Window;
      appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption;
      this.OwnersDropDown.DisplayLayout.Appearance = appearance1;
      this.OwnersDropDown.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
      this.OwnersDropDown.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
      appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder;
      appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark;
      appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
      appearance2.BorderColor = System.Drawing.SystemColors.Window;
      this.OwnersDropDown.DisplayLayout.GroupByBox.Appearance = appearance2;
      appearance3.ForeColor = System.Drawing.SystemColors.GrayText;
      this.OwnersDropDown.DisplayLayout.GroupByBox.BandLabelAppearance = appearance3;
      this.OwnersDropDown.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
      appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight;
      appearance4.BackColor2 = System.Drawing.SystemColors.Control;
      appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
      appearance4.ForeColor = System.Drawing.SystemColors.GrayText;
      this.OwnersDropDown.DisplayLayout.GroupByBox.PromptAppearance = appearance4;
      this.OwnersDropDown.DisplayLayout.MaxColScrollRegions = 1;
      this.OwnersDropDown.DisplayLayout.MaxRowScrollRegions = 1;
      appearance5.BackColor = System.Drawing.SystemColors.Window;
      appearance5.ForeColor = System.Drawing.SystemColors.ControlText;
      this.OwnersDropDown.DisplayLayout.Override.ActiveCellAppearance = appearance5;
      appearance6.BackColor = System.Drawing.SystemColors.Highlight;
      appearance6.ForeColor = System.Drawing.SystemColors.HighlightText;
      this.OwnersDropDown.DisplayLayout.Override.ActiveRowAppearance = appearance6;
      this.OwnersDropDown.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
      this.OwnersDropDown.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
      appearance7.BackColor = System.Drawing.SystemColors.Window;
      this.OwnersDropDown.DisplayLayout.Override.CardAreaAppearance = appearance7;
      appearance8.BorderColor = System.Drawing.Color.Silver;
      appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
      this.OwnersDropDown.DisplayLayout.Override.CellAppearance = appearance8;
      this.OwnersDropDown.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
      this.OwnersDropDown.DisplayLayout.Override.CellPadding = 0;
      appearance9.BackColor = System.Drawing.SystemColors.Control;
      appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark;
      appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
      appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
      appearance9.BorderColor = System.Drawing.SystemColors.Window;
      this.OwnersDropDown.DisplayLayout.Override.GroupByRowAppearance = appearance9;
      resources.ApplyResources( appearance10, "appearance10" );
      this.OwnersDropDown.DisplayLayout.Override.HeaderAppearance = appearance10;
      this.OwnersDropDown.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
      this.OwnersDropDown.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
      appearance11.BackColor = System.Drawing.SystemColors.Window;
      appearance11.BorderColor = System.Drawing.Color.Silver;
      this.OwnersDropDown.DisplayLayout.Override.RowAppearance = appearance11;
      this.OwnersDropDown.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
      appearance12.BackColor = System.Drawing.SystemColors.ControlLight;
      this.OwnersDropDown.DisplayLayout.Override.TemplateAddRowAppearance = appearance12;
      this.OwnersDropDown.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
      this.OwnersDropDown.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
      this.OwnersDropDown.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
      resources.ApplyResources( this.OwnersDropDown, "OwnersDropDown" );
      this.OwnersDropDown.Name = "OwnersDropDown";
      // 
      // OwnersGrid
      // 
      resources.ApplyResources( this.OwnersGrid, "OwnersGrid" );
      appearance13.BackColor = System.Drawing.SystemColors.Window;
      appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption;
      this.OwnersGrid.DisplayLayout.Appearance = appearance13;
      this.OwnersGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
      this.OwnersGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
      appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder;
      appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark;
      appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
      appearance14.BorderColor = System.Drawing.SystemColors.Window;
      this.OwnersGrid.DisplayLayout.GroupByBox.Appearance = appearance14;
      appearance15.ForeColor = System.Drawing.SystemColors.GrayText;
      this.OwnersGrid.DisplayLayout.GroupByBox.BandLabelAppearance = appearance15;
      this.OwnersGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
      appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight;
      appearance16.BackColor2 = System.Drawing.SystemColors.Control;
      appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
      appearance16.ForeColor = System.Drawing.SystemColors.GrayText;
      this.OwnersGrid.DisplayLayout.GroupByBox.PromptAppearance = appearance16;
      this.OwnersGrid.DisplayLayout.MaxColScrollRegions = 1;
      this.OwnersGrid.DisplayLayout.MaxRowScrollRegions = 1;
      appearance17.BackColor = System.Drawing.SystemColors.Window;
      appearance17.ForeColor = System.Drawing.SystemColors.ControlText;
      this.OwnersGrid.DisplayLayout.Override.ActiveCellAppearance = appearance17;
      appearance18.BackColor = System.Drawing.SystemColors.Highlight;
      appearance18.ForeColor = System.Drawing.SystemColors.HighlightText;
      this.OwnersGrid.DisplayLayout.Override.ActiveRowAppearance = appearance18;
      this.OwnersGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
      this.OwnersGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
      appearance19.BackColor = System.Drawing.SystemColors.Window;
      this.OwnersGrid.DisplayLayout.Override.CardAreaAppearance = appearance19;
      appearance20.BorderColor = System.Drawing.Color.Silver;
      appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
      this.OwnersGrid.DisplayLayout.Override.CellAppearance = appearance20;
      this.OwnersGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
      this.OwnersGrid.DisplayLayout.Override.CellPadding = 0;
      appearance21.BackColor = System.Drawing.SystemColors.Control;
      appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark;
      appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
      appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
      appearance21.BorderColor = System.Drawing.SystemColors.Window;
      this.OwnersGrid.DisplayLayout.Override.GroupByRowAppearance = appearance21;
      resources.ApplyResources( appearance22, "appearance22" );
      this.OwnersGrid.DisplayLayout.Override.HeaderAppearance = appearance22;
      this.OwnersGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
      this.OwnersGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
      appearance23.BackColor = System.Drawing.SystemColors.Window;
      appearance23.BorderColor = System.Drawing.Color.Silver;
      this.OwnersGrid.DisplayLayout.Override.RowAppearance = appearance23;
      this.OwnersGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
      appearance24.BackColor = System.Drawing.SystemColors.ControlLight;
      this.OwnersGrid.DisplayLayout.Override.TemplateAddRowAppearance = appearance24;
      this.OwnersGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
      this.OwnersGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
      this.OwnersGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
      this.OwnersGrid.Name = "OwnersGrid";
      // 
      // AppointmentGrid
      // 
      resources.ApplyResources( this.AppointmentGrid, "AppointmentGrid" );
      appearance35.BackColor = System.Drawing.SystemColors.Window;
      appearance35.BorderColor = System.Drawing.SystemColors.InactiveCaption;
      this.AppointmentGrid.DisplayLayout.Appearance = appearance35;
      this.AppointmentGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
      this.AppointmentGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
      appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder;
      appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark;
      appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
      appearance36.BorderColor = System.Drawing.SystemColors.Window;
      this.AppointmentGrid.DisplayLayout.GroupByBox.Appearance = appearance36;
      appearance37.ForeColor = System.Drawing.SystemColors.GrayText;
      this.AppointmentGrid.DisplayLayout.GroupByBox.BandLabelAppearance = appearance37;
      this.AppointmentGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
      appearance38.BackColor = System.Drawing.SystemColors.ControlLightLight;
      appearance38.BackColor2 = System.Drawing.SystemColors.Control;
      appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
      appearance38.ForeColor = System.Drawing.SystemColors.GrayText;
      this.AppointmentGrid.DisplayLayout.GroupByBox.PromptAppearance = appearance38;
      this.AppointmentGrid.DisplayLayout.MaxColScrollRegions = 1;
      this.AppointmentGrid.DisplayLayout.MaxRowScrollRegions = 1;
      appearance39.BackColor = System.Drawing.SystemColors.Window;
      appearance39.ForeColor = System.Drawing.SystemColors.ControlText;
      this.AppointmentGrid.DisplayLayout.Override.ActiveCellAppearance = appearance39;
      appearance40.BackColor = System.Drawing.SystemColors.Highlight;
      appearance40.ForeColor = System.Drawing.SystemColors.HighlightText;
      this.AppointmentGrid.DisplayLayout.Override.ActiveRowAppearance = appearance40;
      this.AppointmentGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
      this.AppointmentGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
      appearance41.BackColor = System.Drawing.SystemColors.Window;
      this.AppointmentGrid.DisplayLayout.Override.CardAreaAppearance = appearance41;
      appearance42.BorderColor = System.Drawing.Color.Silver;
      appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
      this.AppointmentGrid.DisplayLayout.Override.CellAppearance = appearance42;
      this.AppointmentGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
      this.AppointmentGrid.DisplayLayout.Override.CellPadding = 0;
      appearance43.BackColor = System.Drawing.SystemColors.Control;
      appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark;
      appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
      appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
      appearance43.BorderColor = System.Drawing.SystemColors.Window;
      this.AppointmentGrid.DisplayLayout.Override.GroupByRowAppearance = appearance43;
      resources.ApplyResources( appearance44, "appearance34" );
      this.AppointmentGrid.DisplayLayout.Override.HeaderAppearance = appearance44;
      this.AppointmentGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
      this.AppointmentGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
      appearance45.BackColor = System.Drawing.SystemColors.Window;
      appearance45.BorderColor = System.Drawing.Color.Silver;
      this.AppointmentGrid.DisplayLayout.Override.RowAppearance = appearance45;
      this.AppointmentGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
      appearance46.BackColor = System.Drawing.SystemColors.ControlLight;
      this.AppointmentGrid.DisplayLayout.Override.TemplateAddRowAppearance = appearance46;
      this.AppointmentGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
      this.AppointmentGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
      this.AppointmentGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
      this.AppointmentGrid.Name = "AppointmentGrid";
      // 
      // SplitterTop
      // 
      this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
      resources.ApplyResources( this.SplitterTop, "SplitterTop" );
      this.SplitterTop.Name = "SplitterTop";
      this.SplitterTop.RestoreExtent = 100;
      // 
      // PanelTop
      // 
      this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
      // 
      // PanelTop.ClientArea
      // 
      this.PanelTop.ClientArea.Controls.Add( this.sampleInfo );
      resources.ApplyResources( this.PanelTop, "PanelTop" );
      this.PanelTop.Name = "PanelTop";
      this.PanelTop.Tag = "Top";
      // 
      // sampleInfo
      // 
      this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
      resources.ApplyResources( this.sampleInfo, "sampleInfo" );
      this.sampleInfo.Name = "sampleInfo";
      this.sampleInfo.SampleCodeCSharp = "";
      this.sampleInfo.SampleCodeVBasic = "";
      this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
      this.sampleInfo.SampleTitle = "Code Sample Viewer";
      // 
      // DataBinding
      // 
      this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
      resources.ApplyResources( this, "$this" );
      this.Controls.Add( this.MainPanel );
      this.Controls.Add( this._CardView_UltraFormManager_Dock_Area_Left );
      this.Controls.Add( this._CardView_UltraFormManager_Dock_Area_Right );
      this.Controls.Add( this._CardView_UltraFormManager_Dock_Area_Top );
      this.Controls.Add( this._CardView_UltraFormManager_Dock_Area_Bottom );
      this.Name = "DataBinding";
      this.Load += new System.EventHandler( this.Form1Load );
      ( (System.ComponentModel.ISupportInitialize)( this.ultraFormManager1 ) ).EndInit();
      this.MainPanel.ClientArea.ResumeLayout( false );
      this.MainPanel.ResumeLayout( false );
      this.PanelCenter.ClientArea.ResumeLayout( false );
      this.PanelCenter.ResumeLayout( false );
      ( (System.ComponentModel.ISupportInitialize)( this.ultraDayView1 ) ).EndInit();
      ( (System.ComponentModel.ISupportInitialize)( this.ultraMonthViewMulti1 ) ).EndInit();
      this.PanelRight.ClientArea.ResumeLayout( false );
      this.PanelRight.ResumeLayout( false );
      ( (System.ComponentModel.ISupportInitialize)( this.OwnersDropDown ) ).EndInit();
      ( (System.ComponentModel.ISupportInitialize)( this.OwnersGrid ) ).EndInit();
      ( (System.ComponentModel.ISupportInitialize)( this.AppointmentGrid ) ).EndInit();
      this.PanelTop.ClientArea.ResumeLayout( false );
      this.PanelTop.ResumeLayout( false );
      this.ResumeLayout( false );

    }
    #endregion

    private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
    private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
    private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
    private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
    private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
    private Infragistics.Win.Misc.UltraPanel MainPanel;
    private Infragistics.Win.Misc.UltraSplitter SplitterTop;
    private Infragistics.Win.Misc.UltraPanel PanelTop;
    private Infragistics.Win.Misc.UltraSplitter SplitterRight;
    private Infragistics.Win.Misc.UltraPanel PanelRight;
    private Infragistics.Win.Misc.UltraPanel PanelCenter;
    private Infragistics.Win.UltraWinSchedule.UltraDayView ultraDayView1;
    /// <summary>
    /// Hub shared by both views and by the two data bindings; all appointment and owner lookups in
    /// the handlers go through it.
    /// </summary>
    private Infragistics.Win.UltraWinSchedule.UltraCalendarInfo ultraCalendarInfo1;
    private Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti ultraMonthViewMulti1;
    private Infragistics.Win.UltraWinGrid.UltraDropDown OwnersDropDown;
    private Infragistics.Win.UltraWinGrid.UltraGrid OwnersGrid;
    /// <summary>
    /// Bound to the same Appointments table as the calendar, so its ListIndex values line up with
    /// each appointment's BindingListIndex.
    /// </summary>
    private Infragistics.Win.UltraWinGrid.UltraGrid AppointmentGrid;
    private Infragistics.Extension.SampleInfoControl sampleInfo;
  }
}
