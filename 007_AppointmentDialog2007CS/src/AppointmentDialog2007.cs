namespace AppointmentDialog2007_CS
{
	using System;
	using System.IO;
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;
	using System.Resources;

	using Infragistics.Win;
	using Infragistics.Win.UltraWinSchedule;
	using Infragistics.Win.UltraWinSchedule.CalendarCombo;

	using Infragistics.Win.UltraWinEditors;

	using Infragistics.Win.UltraWinListView;
	using Infragistics.Win.UltraWinToolbars;
	using Infragistics.Win.UltraWinSpellChecker;
	using Microsoft.Win32;
	using Infragistics.Win.Misc;

	using TimeZoneInfo = Infragistics.Win.TimeZoneInfo;


	
	/// <summary>
	/// Appointment editing dialog with an Office 2007 style ribbon.
	/// </summary>
	#region class AppointmentDialog2007
	public class AppointmentDialog2007 : System.Windows.Forms.Form
	{
		#region Private Variables

		private System.Windows.Forms.Panel frmAppointmentDialog_Fill_Panel;

		private System.ComponentModel.IContainer components;
		private UltraToolbarsManager ultraToolbarsManager1;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _AppointmentDialog2007_Toolbars_Dock_Area_Left;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _AppointmentDialog2007_Toolbars_Dock_Area_Right;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _AppointmentDialog2007_Toolbars_Dock_Area_Top;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _AppointmentDialog2007_Toolbars_Dock_Area_Bottom;
		private System.Windows.Forms.Panel pnlAppointment;
		private Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor cboTimeZoneEnd;
		private Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor cboTimeZoneStart;
		private Infragistics.Win.UltraWinEditors.UltraTextEditor txtDescription;
		private Infragistics.Win.Misc.UltraLabel lblSeparator2;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkAllDayEvent;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cboEndTime;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cboStartTime;
		private UltraCalendarCombo dtpEndTime;
		private UltraCalendarCombo dtpStartTime;
		private Infragistics.Win.Misc.UltraLabel lblEndTime;
		private Infragistics.Win.Misc.UltraLabel lblStartTime;
		private Infragistics.Win.Misc.UltraLabel lblSeparator1;
		
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cboLocation;
		private Infragistics.Win.UltraWinEditors.UltraTextEditor txtSubject;
		private Infragistics.Win.Misc.UltraLabel lblLocation;
		private Infragistics.Win.Misc.UltraLabel lblSubject;
		private Infragistics.Win.Misc.UltraLabel lblStatus;
		private System.Windows.Forms.Panel pnlScheduling;
		private UltraSpellChecker ultraSpellChecker1;
		private Infragistics.Win.UltraWinListView.UltraListView lvwScheduling;



		private ResourceManager rm = new ResourceManager( "AppointmentDialog2007_CS.AppointmentDialogResources", System.Reflection.Assembly.GetExecutingAssembly() );
		private static readonly string APP_REGISTRY_PATH = @"Software\Infragistics\AppointmentDialog2007";
		private static readonly int MAX_LOCATION_LIST_ITEMS = 5;

		#endregion //Private Variables

		#region Member Variables
		// Event we are superceding
		public event AppointmentChangingHandler AppointmentChanging;

		// Event we are superceding
		public event AppointmentChangedHandler AppointmentChanged;

		private Appointment initialAppointment;
		private Appointment tempAppointment;
		private UltraCalendarInfo calendarInfo;
		private UltraCalendarLook calendarLook;

		private bool isInitializing = false;
		private bool modified = false;
		private bool endBeforeStart = false;
		private bool isExistingAppointment = false;

		private bool timeZonesVisible = true;

		private Reminder reminder;

		// Member variable referencing the extended appointment properties.
		//
		private ExtendedAppointmentInfo extendedAppointmentInfo;

		// Member variable referencing the currently displayed dialog view.
		//
		private AppointmentDialog2007View view;

		// Member variable for the Stream object that streams the embedded
		// resource that contains the appointment dialog's "Application Menu".
		//
		private Stream applicationMenuButtonImageStream;

		// Member variable for the image of the appointment dialog's "Application Menu" button.
		//
		private Bitmap applicationMenuButtonImage;

		// Cancel button of the dialog, so that pressing Esc closes it.
		private System.Windows.Forms.Button cmdClose;

		// Member variable that stores the recurrence assocaiated with the appointment being edited.
		//
		private AppointmentRecurrence recurrence = null;

		#endregion //Member Variables

		#region Constructor
		public AppointmentDialog2007()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}
		#endregion //Constructor


		#region Public Properties

		#region Appointment

		/// <summary>
		/// Returns an Appointment object that reflects the current data in this dialog. This property
		/// will always return an Appointment object, even if no appointment is specified at creation
		/// of the AppointmentDialog2007 object.
		/// </summary>
		/// <remarks>
		/// <para class="body">
		/// The returned Appointment is a copy of the appointment assigned to the appointment dialog when
		/// it is displayed. If an appointment was not passed into the appointment dialog the returned 
		/// appointment will be a copy of a new Appointment object initialized for today's date.
		/// </para>
		/// </remarks>
		public Infragistics.Win.UltraWinSchedule.Appointment Appointment
		{
			get
			{
				// While nothing has changed since the dialog was filled, the cached copy is
				// returned as it is. Otherwise it is refreshed from the controls on every read, so
				// each read of this property re-applies the dialog's current field values to the
				// same instance.
				if ( modified == false && tempAppointment != null )
				{
					return tempAppointment;
				}

				// A new dialog with no cached copy gets a zero-length appointment for today, which
				// UpdateAppointment then overwrites from the controls.
				if ( null == this.tempAppointment )
					this.tempAppointment = new Appointment( System.DateTime.Today, System.DateTime.Today );

				this.UpdateAppointment( this.tempAppointment );

				return this.tempAppointment;
			}
		
		}

		#endregion //Appointment


		#region StartTimeZoneName

		/// <summary>
		/// Returns or sets a string that represents the name of the time zone in which the start time is specified.
		/// </summary>
		public string StartTimeZoneName
		{
			get
			{
				return this.ExtendedAppointmentInfo.StartTimeZoneName;
			}
			set
			{
				this.ExtendedAppointmentInfo.StartTimeZoneName = value;
				this.cboTimeZoneStart.Text = value;
			}
		}

		#endregion StartTimeZoneName

		#region EndTimeZoneName
		/// <summary>
		/// Returns or sets a string that represents the name of the time zone in which the end time is specified.
		/// </summary>
		public string EndTimeZoneName
		{
			get
			{
				return this.ExtendedAppointmentInfo.EndTimeZoneName;
			}
			set
			{
				this.ExtendedAppointmentInfo.EndTimeZoneName = value;
				this.cboTimeZoneEnd.Text = value;
			}
		}
		#endregion EndTimeZoneName

		#region ExtendedAppointmentInfo

		/// <summary>
		/// Returns the ExtendedAppointmentInfo object associated with the Appointment.
		/// </summary>
		public ExtendedAppointmentInfo ExtendedAppointmentInfo
		{
			get
			{
				if ( extendedAppointmentInfo == null )
				{
					extendedAppointmentInfo = new ExtendedAppointmentInfo();
				}

				return extendedAppointmentInfo;
			}
		}

		#endregion //ExtendedAppointmentInfo

		#region AppointmentCategory

		/// <summary>
		/// Returns ot sets the AppointmentCategory that is associated with the dialog.
		/// </summary>
		public AppointmentCategory AppointmentCategory
		{
			get
			{
				return this.ExtendedAppointmentInfo.Category;
			}

			set
			{
				if ( value != this.ExtendedAppointmentInfo.Category )
				{
					// Set the category
					this.ExtendedAppointmentInfo.Category = value;
					this.modified = true;

					PopupMenuTool toolcategories = this.ultraToolbarsManager1.Tools["Event_Options_Categorize"] as PopupMenuTool;

					// We need to find the tool associated with the value.
					for ( int i = 0; i < toolcategories.Tools.Count; ++i )
					{
						StateButtonTool tool = toolcategories.Tools[i] as StateButtonTool;
						
						// Get the data associated w/ the tool.
						object tag = this.ultraToolbarsManager1.Tools[ tool.Key ].Tag; 

						// This is a reference comparison, so the value must be one of the
						// AppointmentCategory instances stored as tool Tags in
						// PopulateCategoriesMenu. An equal but separate instance will not check
						// any button. PopulateDialogFields looks the instance up by name for this
						// reason.
						if ( tool != null && tag == value )
						{
							// Selecting this radio bytton will trigger the ToolClick event
							// for on that sets the AppointmentCategory. When the AppointmentCategory
							// property is provided with the instance already set it will not
							// set the modified flag.
							tool.Checked = true;

							break;
						}
					}
				}
			}
		}

		#endregion //AppointmentCategory

		#region Reminder

		/// <summary>
		/// Returns or sets the reminder assocaited with the appointment dialog.
		/// </summary>
		public Reminder Reminder
		{
			get
			{
				return this.reminder;
			}
			set
			{
				// During initialization the combo is re-synced even when the same instance is
				// assigned again, because the selection may still point at the default 'None'
				// item.
				if ( value != this.reminder || this.isInitializing )
				{
					this.reminder = value;
					this.modified = true;

					// Now assocate the dialog with the assoicated appointment's reminder
					ComboBoxTool tool = this.ultraToolbarsManager1.Tools ["Event_Options_Reminder"] as ComboBoxTool;

					for ( int i = 0; i < tool.ValueList.ValueListItems.Count; ++i )
					{
						Reminder itemReminder = tool.ValueList.ValueListItems[i].DataValue as Reminder;

						// Items are matched by Enabled, interval and units rather than by
						// reference, because the reminder passed in is never one of the combo's
						// own Reminder objects. If no item matches, the selection stays where it
						// was.
						if ( itemReminder.Enabled == this.reminder.Enabled &&
							itemReminder.DisplayInterval == this.reminder.DisplayInterval &&
							itemReminder.DisplayIntervalUnits == this.reminder.DisplayIntervalUnits )
						{
							tool.SelectedIndex = i;
							break;
						}
					}
				}
			}
		}
		#endregion Reminder



		#region TimeZonesVisible

		/// <summary>
		/// Determines whether the time zones combo editors a visible on the dialog.
		/// </summary>
		public bool TimeZonesVisible
		{
			get
			{
				return this.timeZonesVisible;
			}
			set
			{
				// The isInitializing test forces the layout and the ribbon button to be re-applied
				// on the first assignment, even when the value equals the field's default of true.
				if ( value != this.timeZonesVisible || this.isInitializing )
				{
					this.timeZonesVisible = value;
					
					if ( this.timeZonesVisible == false )
					{
						this.cboTimeZoneStart.Visible = false;
						this.cboTimeZoneEnd.Visible = false;

						// Position the all day event check box
						this.chkAllDayEvent.Left = this.cboTimeZoneStart.Left;
					}
					else
					{
						this.cboTimeZoneStart.Visible = true;
						this.cboTimeZoneEnd.Visible = true;

						// Position the all day event check box
						this.chkAllDayEvent.Left = this.cboTimeZoneStart.Right + 10;
					}

					StateButtonTool toolTimeZones = this.ultraToolbarsManager1.Tools["Event_Options_TimeZones"] as StateButtonTool;

					// Make sure the toolbar is in sync - this will have been done automatically if the
					// user had selected it from the ribbon.
					if ( toolTimeZones.Checked != this.timeZonesVisible )
						toolTimeZones.Checked = this.timeZonesVisible;
				}
			}
		}
		#endregion // TimeZonesVisible

		#region TimeFormat
		/// Retrieve time formatting string, minus the seconds.
		private static String TimeFormat
		{
			get
			{
				String timeFormat =
					System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern;
				// Only a seconds field written as "ss" is removed. A pattern without seconds, such
				// as "HH:mm", is returned unchanged.
				timeFormat = timeFormat.Replace( "ss", String.Empty );
				return timeFormat;
			}
		}
		#endregion TimeFormat

		#region View

		/// <summary>
		/// Returns or sets a value indicating which editing panel (View) is currently active within
		/// the appointment dialog.
		/// </summary>
		/// <remarks>
		/// <para class="body">
		/// The appointment dialog has two editing panels that the user can toggle between using the
		/// 'Show' group's tool buttons. These panels are the Appointment and Scheduling panels.
		/// Programmatically changing the 'View' of the AppointmentDialog2007 object will
		/// force it to show the indicated View.
		/// </para>
		/// </remarks>
		public AppointmentDialog2007View View
		{
			get
			{
				return this.view;
			}
			set
			{
				// As with the other setters, initialization forces the panels and buttons to be
				// set even when the view is unchanged.
				if ( value != this.view || isInitializing == true )
				{
					this.view = value;

					StateButtonTool stateToolButton = null;

					switch ( this.view )
					{
						case AppointmentDialog2007View.Appointment:
							this.pnlScheduling.Visible = false;
							this.pnlAppointment.Dock = DockStyle.Fill;
							this.pnlAppointment.Visible = true;

							stateToolButton = this.ultraToolbarsManager1.Tools["Event_Show_Appointment"] as StateButtonTool;
							break;
						case AppointmentDialog2007View.Scheduling:
							this.pnlAppointment.Visible = false;
							this.pnlScheduling.Dock = DockStyle.Fill;
							this.pnlScheduling.Visible = true;
							// The list is rebuilt every time this view is shown, so it reflects
							// appointments added or removed while the dialog was open.
							this.PopulateListView();

							stateToolButton = this.ultraToolbarsManager1.Tools["Event_Show_Scheduling"] as StateButtonTool;
							break;
					}

					// Verify the button is in sync with the view.
					if ( stateToolButton != null )
						stateToolButton.Checked = true;
				}
			}
		}
		#endregion //View

		#region ApplicationMenuButtonImage
		internal Image ApplicationMenuButtonImage
		{
			get
			{
				if ( this.applicationMenuButtonImage == null )
				{
					// Load up the Application Menu image from the appdialog.dll embedded resources.
					Type type = typeof( AppointmentDialog2007 );
					// The stream is kept in a field and closed only in Dispose, because a GDI+
					// Bitmap created from a stream needs that stream to stay open for the bitmap's
					// lifetime.
					this.applicationMenuButtonImageStream = type.Module.Assembly.GetManifestResourceStream( type, "AppMenu.png" );
			 		this.applicationMenuButtonImage = new Bitmap( applicationMenuButtonImageStream );
				}				

				return this.applicationMenuButtonImage;
			}
		}
		#endregion //ApplicationMenuButtonImage
		
		#region Recurrence

		/// <summary>
		/// Returns or sets the recurrence for the appointment dialog.
		/// </summary>
		/// <seealso cref="Appointment.Recurrence"/>
		public AppointmentRecurrence Recurrence
		{
			get
			{
				return this.recurrence;
			}
			
			set
			{
				this.recurrence = value;
			}
		}

		#endregion // Recurrence

		#region IsEditingRootAppointment
		public bool IsEditingRootAppointment
		{
			get
			{
				// "Editing the root" means the dialog's appointment is not an occurrence but does
				// carry a recurrence. In that state the date, time and all-day fields are locked
				// and UpdateAppointment leaves start and end untouched.
				return initialAppointment.RecurringAppointmentRoot == null &&
					this.Recurrence != null;
			}
		}
		#endregion //IsEditingRootAppointment

		#endregion //Public Properties

		#region PublicMethods
		
		#region Show/ShowDialog

		/// <summary>
		/// Shows a non-modal Appointment dialog.
		/// </summary>
		/// <param name="appointment">
		/// The appointment to be edited, or Null if a new appointment is to be edited.
		/// </param>
		/// <param name="calendarInfo">The UltraCalendarInfo object associated with the appointment.</param>
		/// <param name="calendarLook">The UltraCalendarLook object used to format the dialog.</param>
		/// <remarks>
		/// <para class="body">
		/// This method shows the Appointment dialog in a non-modal state. The event can be modified via
		/// the dialog or passed in as a new event. The result of the user interaction can be obtained
		/// using the AppointmentDialog2007 object's Appoinment property.
		/// </para>
		/// </remarks>
		public void Show( 
			Infragistics.Win.UltraWinSchedule.Appointment appointment,
			UltraCalendarInfo calendarInfo,
			UltraCalendarLook calendarLook 
			)
		{
			this.ShowHelper( appointment, calendarInfo, calendarLook, null );
		}

		/// <summary>
		/// Displays the appointment dialog in a modal state.
		/// </summary>
		/// <param name="appointment">
		/// The appointment to be edited, or Null if a new appointment is to be edited.
		/// </param>
		/// <param name="calendarInfo">The UltraCalendarInfo object associated with the appointment.</param>
		/// <param name="calendarLook">The UltraCalendarLook object used to dialog.</param>
		/// <param name="owner">Form that the non-modal dialog belongs to.</param>
		/// <remarks>
		/// <para class="body">
		/// This method shows the Appointment dialog in a modal state. The event can be modified via
		/// the dialog or passed in as a new event. The result of the user interaction can be obtained
		/// using the AppointmentDialog2007 object's Appoinment property.
		/// </para>
		/// </remarks>
		public void ShowDialog( 
			Infragistics.Win.UltraWinSchedule.Appointment appointment, 
			UltraCalendarInfo	calendarInfo, 
			UltraCalendarLook	calendarLook, 
			Form	owner 
			)
		{
			this.ShowHelper( appointment, calendarInfo, calendarLook, owner );
		}

        private void ShowHelper( 
			Infragistics.Win.UltraWinSchedule.Appointment appointment, 
			UltraCalendarInfo	calendarInfo, 
			UltraCalendarLook	calendarLook, 
			Form	owner )
		{
			if ( null == appointment )
				throw new ArgumentNullException( "appointment" );

			if ( null == calendarInfo ) 
				throw new ArgumentNullException( "calendarInfo" );

			if ( null == calendarLook ) 
				throw new ArgumentNullException( "calendarLook" );

			// The appointment may be unattached, which is treated as a new appointment, or
			// attached to this same calendarInfo. It may not belong to another calendar.
			if ( null != appointment.CalendarInfo && appointment.CalendarInfo != calendarInfo )
				throw new ArgumentException( "The specified 'appointment' is not associated with the specified 'calendarInfo'" );

			this.initialAppointment = appointment;
			this.calendarInfo = calendarInfo;
			this.calendarLook = calendarLook;

			// An appointment is treated as existing only if it already belongs to a calendar. Save
			// adds a new one and updates an existing one.
			this.isExistingAppointment = this.initialAppointment.CalendarInfo != null;

			// Opening an occurrence first asks whether to edit that one occurrence or the whole
			// series.
			if ( this.initialAppointment.RecurringAppointmentRoot != null )
			{
				RecurrenceEditTypeDialogType dialogType = RecurrenceEditTypeDialogType.Open;

				// Present the dialog...
				RecurrenceEditTypeDialog dialog = 
					new RecurrenceEditTypeDialog( this.initialAppointment, dialogType );

				dialog.ShowDialog( this );

                switch ( dialog.Result )
                {
                    // Cancel returns before InitializeUI, so the form is never shown.
                    case RecurrenceEditTypeDialogResult.Cancel:
                        return;
                    case RecurrenceEditTypeDialogResult.Occurrence:
                        // For this choice the occurrence stays the edited appointment, but the
                        // root's recurrence is taken over.
                        this.recurrence = this.initialAppointment.RecurringAppointmentRoot.Recurrence;
                        break;
                    case RecurrenceEditTypeDialogResult.Series:
                        // For this choice the dialog switches to the series root and edits it,
                        // together with the root's own recurrence.
                        this.initialAppointment = this.initialAppointment.RecurringAppointmentRoot;
                        this.recurrence = this.initialAppointment.Recurrence;
                        break;
                }
            }

            this.InitializeUI();

            // An owner makes the dialog modal. Without one it is shown modeless.
            if ( null != owner )
                this.ShowDialog( owner );
            else
                this.Show();
        }  //end ShowHelper


		#endregion //Show/ShowDialog

		#endregion //PublicMethods

		#region PrivateMethods

		#region InitializeUI

		private void InitializeUI()
		{
			// Set a flag to indicate that we are initializing the UI, so subsequent events
			// don't do anything.
			this.isInitializing = true;

			// The finally block always clears isInitializing. It also resets modified, so that
			// filling the controls below never counts as a user edit, even though several setters
			// raise modified.
			try
			{
				// Set the Dialog title
				//
				String subject = this.initialAppointment.Subject;
				String location = this.initialAppointment.Location;
				bool allDayEvent = this.initialAppointment.AllDayEvent;
				String	title = subject == null || subject.Length == 0 ? 
					this.rm.GetString( "Untitled" ) : subject;
				String	titleSuffix = allDayEvent?this.rm.GetString( "Event" ) : 
					this.rm.GetString( "Appointment" );
				// For example, an empty subject on an all-day appointment gives "Untitled -
				// Event".
				this.Text = string.Format( "{0} - {1}", title, titleSuffix );

				// Set up the foreground color.
				Outlook2007ColorScheme currentColorScheme = this.calendarLook.Outlook2007ColorSchemes.DefaultScheme;
				this.BackColor = currentColorScheme.ControlBackColor;

				// Set up the label colors.
				this.lblSeparator1.Appearance.BackColor = currentColorScheme.ControlBorderColor;
				this.lblSeparator2.Appearance.BackColor = currentColorScheme.ControlBorderColor;
				this.lblStatus.Appearance.BackColor     = currentColorScheme.BaseColor;
				this.lblStatus.Appearance.BorderColor   = currentColorScheme.SelectedTimeSlotBackColor;
				this.lblStatus.Appearance.ForeColor     = this.lblStatus.Appearance.BorderColor;
				this.lblStatus.Appearance.TextVAlign    = VAlign.Middle;

				// Null dates are disallowed because UpdateAppointment and OnAppointmentTimeChanged
				// cast Value straight to DateTime.
				this.dtpStartTime.AllowNull = false;
				this.dtpEndTime.AllowNull   = false;

				// Populate the UI components
				//
				this.PopulateRibbon();
				// The time lists must exist before PopulateDialogFields selects times in them.
				this.PopulateAppointmentTimeCombos( true );
				this.PopulateLocationCombo();
				this.SetTabOrder();

				// Hook up various dialog events for cascading user feedback
				//
				this.HookDialogControlEvents( true );

				// Set the inital view and populate the dialog.
				//
				this.View = AppointmentDialog2007View.Appointment;
				this.PopulateDialogFields();

				// Setup Spell checker.
				this.ultraSpellChecker1.Mode = SpellCheckingMode.AsYouType;
                this.txtDescription.SpellChecker = this.ultraSpellChecker1;

				// Verify the appointment status.
				this.VerifyAppointmentStatus();

				// We cannot enable the recurrence button until after we have verified that
				// the associated UltraCalendarInfo object allows creation of recurring appointments.
				//
                this.ultraToolbarsManager1.Tools["Event_Options_Recurrence"].SharedProps.Enabled = this.calendarInfo.AllowRecurringAppointments;
			}
			finally
			{
				// Clear the flag indicating that we are initializing
				//
				this.isInitializing = false;
				this.modified = false;
			}
		}
		#endregion //InitializeUI

		#region PopulateRibbon
		private void PopulateRibbon()
		{
			// Get a reference to the dialog's ribbon.
			Infragistics.Win.UltraWinToolbars.Ribbon ribbon = this.ultraToolbarsManager1.Ribbon;

			// First clear the exising tabs.
			ribbon.Tabs.Clear();

			// Set up the application menu button image.
			ribbon.ApplicationMenuButtonImage = this.ApplicationMenuButtonImage;

			RibbonTab tabEvent = ribbon.Tabs.Add( "event" );
			tabEvent.Caption = this.rm.GetString( "Event" );

			RibbonGroup groupEventActions = tabEvent.Groups.Add( "Event_Actions" );
			RibbonGroup groupEventShow = tabEvent.Groups.Add( "Event_Show" );
			RibbonGroup groupEventOptions = tabEvent.Groups.Add( "Event_Options" );
			RibbonGroup groupEventProofing = tabEvent.Groups.Add( "Event_Proofing" );

			// Prevent the actions and proofing groups from collapsing
			groupEventActions.Settings.CanCollapse = DefaultableBoolean.False;
			groupEventProofing.Settings.CanCollapse = DefaultableBoolean.False;

			groupEventShow.Settings.CollapsedAppearance.Image = this.ultraToolbarsManager1.Tools["Event_Show_Appointment"].SharedProps.AppearancesSmall.Appearance.Image;
			groupEventOptions.Settings.CollapsedAppearance.Image = this.ultraToolbarsManager1.Tools["Event_Options_Recurrence"].SharedProps.AppearancesLarge.Appearance.Image;
			
			groupEventActions.Caption = this.rm.GetString( "Actions" );
			groupEventShow.Caption = this.rm.GetString( "Show" );
			groupEventOptions.Caption = this.rm.GetString( "Options" );
			groupEventProofing.Caption = this.rm.GetString( "Proofing" );

			// Set up tools for various groups...
			// 

			// Save and Close button.
			// 
			groupEventActions.Tools.AddTool( "Event_Actions_Save" ).InstanceProps.MinimumSizeOnRibbon = 
				RibbonToolSize.Large;

			// Delete button
			groupEventActions.Tools.AddTool( "AppMenu_Delete" ).InstanceProps.MinimumSizeOnRibbon = 
				RibbonToolSize.Large;

			// Appointment - All-day activity
			groupEventShow.Tools.AddTool( "Event_Show_Appointment" ).InstanceProps.MinimumSizeOnRibbon = 
				RibbonToolSize.Large;

			// Scheduling - Show other activities for this time
			groupEventShow.Tools.AddTool( "Event_Show_Scheduling" ).InstanceProps.MinimumSizeOnRibbon = 
				RibbonToolSize.Large;

			// Categorization
			ToolBase toolBase = 
				groupEventOptions.Tools.AddTool( "Event_Options_Categorize" );
			// Minimum and preferred sizes control how each tool shrinks as the ribbon narrows. The
			// Reminder combo may shrink down to image only.
			toolBase.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Normal;
			toolBase.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Normal;

			// Reminder
			ToolBase toolBaseReminder = 
				groupEventOptions.Tools.AddTool( "Event_Options_Reminder" );
			toolBaseReminder.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.ImageOnly;
			toolBaseReminder.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Normal;

			// Recurrence
			ToolBase toolBaseRecurrence =
				groupEventOptions.Tools.AddTool( "Event_Options_Recurrence" );
			toolBaseRecurrence.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Normal;
			toolBaseRecurrence.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;

			// Time Zones
			ToolBase toolBaseTimeZones =
				groupEventOptions.Tools.AddTool( "Event_Options_TimeZones" );
			toolBaseTimeZones.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Normal;
			toolBaseTimeZones.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;

			// Spelling
			//
			groupEventProofing.Tools.AddTool( "Event_Proofing_Spelling" ).InstanceProps.MinimumSizeOnRibbon =
				RibbonToolSize.Large;

			// Application menu tools
			ApplicationMenuArea applicationMenuArea = ribbon.ApplicationMenu.ToolAreaLeft;
			applicationMenuArea.Tools.AddTool( "AppMenu_Save" );
			applicationMenuArea.Tools.AddTool( "AppMenu_Delete" );
			applicationMenuArea.Tools.AddTool( "AppMenu_Close" );

		    // aboutTool is not used further. The About label is added by key on the next line.
		    ToolBase aboutTool = this.ultraToolbarsManager1.Tools["AppMenu_About"];

			ribbon.ApplicationMenu.ToolAreaRight.Tools.AddTool( "AppMenu_About" );

			this.PopulateReminderCombo();
			this.PopulateCategoriesMenu();

			this.SetTooltips();

			// Make the whole ribbon visible
			ribbon.Visible = true;
		} //end PopulateRibbon
		#endregion //PopulateRibbon

		#region PopulateReminderCombo
		private void PopulateReminderCombo()
		{
			ComboBoxTool comboBoxReminder = 
				this.ultraToolbarsManager1.Tools["Event_Options_Reminder"] as ComboBoxTool;

			// Each item holds its own new Reminder, so no two items share an instance, and the
			// reminder setter can find an item by comparing values.
			ValueList reminderList = new ValueList();

			// We need to create a new Reminder object because we don't want the default reminder to be associated
			// with a multiple reminders.

			Reminder reminder = null;

			//
			//	Create a 'None' selection
			//
			reminder = new Reminder();
			// 'None' and the next item both have a zero interval in minutes. Only Enabled tells
			// them apart, which is why the setter also compares Enabled.
			reminder.DisplayIntervalUnits = DisplayIntervalUnits.Minutes;
			reminder.DisplayInterval = 0;
			reminder.Enabled = false;
			reminderList.ValueListItems.Add( reminder, this.rm.GetString( "None" ) );

			// minute selections
			//
			reminder = new Reminder();
			reminder.DisplayIntervalUnits = DisplayIntervalUnits.Minutes;
			reminder.DisplayInterval = 0;
			reminder.Enabled = true;
			reminderList.ValueListItems.Add( reminder, String.Concat( @"0", " ", this.rm.GetString( "Minutes" ) ) );

			reminder = new Reminder();
			reminder.DisplayIntervalUnits = DisplayIntervalUnits.Minutes;
			reminder.DisplayInterval = 5;
			reminder.Enabled = true;
			reminderList.ValueListItems.Add( reminder, String.Concat( "5", " ", this.rm.GetString( "Minutes" ) ) );

			reminder = new Reminder();
			reminder.DisplayIntervalUnits = DisplayIntervalUnits.Minutes;
			reminder.DisplayInterval = 10;
			reminder.Enabled = true;
			reminderList.ValueListItems.Add( reminder, String.Concat( "10", " ", this.rm.GetString( "Minutes" ) ) );

			reminder = new Reminder();
			reminder.DisplayIntervalUnits = DisplayIntervalUnits.Minutes;
			reminder.DisplayInterval = 15;
			reminder.Enabled = true;
			reminderList.ValueListItems.Add( reminder, String.Concat( "15", " ", this.rm.GetString( "Minutes" ) ) );

			reminder = new Reminder();
			reminder.DisplayIntervalUnits = DisplayIntervalUnits.Minutes;
			reminder.DisplayInterval = 30;
			reminder.Enabled = true;
			reminderList.ValueListItems.Add( reminder, String.Concat( "30", " ", this.rm.GetString( "Minutes" ) ) );

			// hour selections - we're starting at 1 as we add the .5 Days below...
			//
			for (int i = 1; i <= 11; i++)
			{
				reminder = new Reminder();
				reminder.DisplayIntervalUnits = DisplayIntervalUnits.Hours;
				reminder.DisplayInterval = i;
				reminder.Enabled = true;

				reminderList.ValueListItems.Add( reminder, 
					String.Format( @"{0} {1}{2}", i, this.rm.GetString( "Hour" ), i == 1 ? String.Empty : this.rm.GetString( "PluralS" ) ) );
			}

			//
			//	Create a .5 Days reminder
			//
			reminder = new Reminder();
			reminder.DisplayIntervalUnits = DisplayIntervalUnits.Hours;
			reminder.DisplayInterval = 12;
			reminder.Enabled = true;

			reminderList.ValueListItems.Add( reminder, String.Concat( ".5", " ", this.rm.GetString( "Days" ) ) );

			
			reminder = new Reminder();
			reminder.DisplayIntervalUnits = DisplayIntervalUnits.Hours;
			reminder.DisplayInterval = 18;
			reminder.Enabled = true;
			reminderList.ValueListItems.Add( reminder, String.Concat( "18", " ", this.rm.GetString( "Hours" ) ) );


			// Day selections - we're starting at 1 since we added the above .5 Day reminder
			for (int i = 1; i <= 4; i++)
			{
				reminder = new Reminder();
				reminder.DisplayIntervalUnits = DisplayIntervalUnits.Days;
				reminder.DisplayInterval = i;
				reminder.Enabled = true;

				reminderList.ValueListItems.Add( reminder, 
					String.Format( @"{0} {1}{2}", i, this.rm.GetString( "Day" ), i == 1 ? String.Empty : this.rm.GetString( "PluralS" ) ) );
			}


			// Week Selections
			//
			for (int i = 1; i <= 2; i++)
			{
				reminder = new Reminder();
				reminder.DisplayIntervalUnits = DisplayIntervalUnits.Days;
				// Weeks are stored as days, so 1 week is 7 days and 2 weeks is 14 days.
				reminder.DisplayInterval = i * 7;
				reminder.Enabled = true;

				reminderList.ValueListItems.Add( reminder, 
					String.Format( @"{0} {1}{2}", i, this.rm.GetString( "Week" ), i == 1 ? String.Empty : this.rm.GetString( "PluralS" ) ) );
			}

			// Set the dropdown to be the number of items in the list so that there is no
			// scrolling required
			reminderList.MaxDropDownItems = reminderList.ValueListItems.Count;

			// Set the valuelist for the combo and make sure the first item ('None')
			// is selected
			comboBoxReminder.ValueList = reminderList;
			// 'None' is selected by default. PopulateDialogFields only changes it when the
			// appointment has a reminder.
			comboBoxReminder.SelectedIndex = 0;
		}
		
		#endregion //PopulateReminderCombo

		#region PopulateCategoriesMenu
		private void PopulateCategoriesMenu()
		{
			PopupMenuTool categoriesMenu = 
				this.ultraToolbarsManager1.Tools["Event_Options_Categorize"] as PopupMenuTool;

			Outlook2007ColorSchemeCollection lookCollection = 
				this.calendarLook.Outlook2007ColorSchemes;

			//	We need to add all the available categories
			ToolBase toolCategory;

			// Tags are set on the root tool, looked up by key, rather than on the menu instance.
			// Every lookup elsewhere reads Tags the same way.
			toolCategory = categoriesMenu.Tools.AddTool( "AppointmentCategory_None" );
			this.ultraToolbarsManager1.Tools[ "AppointmentCategory_None" ].Tag = 
				new AppointmentCategory( "None", Color.Empty );
			// IsFirstInGroup draws a separator above the tool. This places None, the colours and
			// Holiday in separate groups.
			toolCategory.InstanceProps.IsFirstInGroup = true;

			toolCategory = categoriesMenu.Tools.AddTool( "AppointmentCategory_Blue" );
			this.ultraToolbarsManager1.Tools[ "AppointmentCategory_Blue" ].Tag  = 
				new AppointmentCategory( "Blue", lookCollection.SupportedColors[0] );
			toolCategory.InstanceProps.IsFirstInGroup = true;

			toolCategory = categoriesMenu.Tools.AddTool( "AppointmentCategory_Green" );
			this.ultraToolbarsManager1.Tools[ "AppointmentCategory_Green" ].Tag =
				new AppointmentCategory( "Green", lookCollection.SupportedColors[1] );

			toolCategory = categoriesMenu.Tools.AddTool( "AppointmentCategory_Red" );
			this.ultraToolbarsManager1.Tools[ "AppointmentCategory_Red" ].Tag =
				new AppointmentCategory( "Red", lookCollection.SupportedColors[2] );

			toolCategory = categoriesMenu.Tools.AddTool( "AppointmentCategory_Silver" );
			this.ultraToolbarsManager1.Tools[ "AppointmentCategory_Silver" ].Tag =
				new AppointmentCategory( "Silver", lookCollection.SupportedColors[3] );

			toolCategory = categoriesMenu.Tools.AddTool( "AppointmentCategory_Purple" );
			this.ultraToolbarsManager1.Tools[ "AppointmentCategory_Purple" ].Tag =
				new AppointmentCategory( "Purple", lookCollection.SupportedColors[5] );

			toolCategory = categoriesMenu.Tools.AddTool( "AppointmentCategory_Holiday" );
			this.ultraToolbarsManager1.Tools[ "AppointmentCategory_Holiday" ].Tag =
				AppointmentCategory.CreateHolidayCategory();
			toolCategory.InstanceProps.IsFirstInGroup = true;

		}
		#endregion // PopulateCategoriesMenu

		#region PopulateAppointmentTimeCombos
		private void PopulateAppointmentTimeCombos( bool initialize )
		{
			String timeFormat = TimeFormat;

			String textValue = String.Empty;
			DateTime start = System.DateTime.Today, end = System.DateTime.Today;
			TimeSpan timeEnd;

			if (initialize)
			{
				this.cboStartTime.Items.Clear();
				// There are 48 slots of 30 minutes each, covering midnight through 23:30.
				for (int i = 0; i < 48; i++)
				{
					TimeSpan time = TimeSpan.FromMinutes(i*30);
					start = System.DateTime.Today.Add(time);
					textValue = start.ToString( timeFormat );
					this.cboStartTime.Items.Add(textValue);
				}

				// 510 minutes is the default start of 8:30.
				this.cboStartTime.Value = TimeSpan.FromMinutes(510);
			}


			this.cboEndTime.Items.Clear();
			end = System.DateTime.Today;
			timeEnd = new TimeSpan();
			
			// If the start text cannot be parsed, timeEnd stays zero and the end list starts at
			// midnight.
			if ( GetAppointmentTime( cboStartTime, out timeEnd ) )
				end = end.Add( timeEnd );

			// The end list starts at the start time in 30-minute steps. For example, a start of
			// 9:00 gives 9:00, 9:30 and so on up to 8:30, which falls on the next day but is shown
			// as time of day only.
			for (int i = 0; i < 48; i++)
			{
				double j = 1.0 * i * 30;
				end = System.DateTime.Today.Add(timeEnd);
				end = end.Add( TimeSpan.FromMinutes( j ) );
				String s = end.ToString( timeFormat );

				this.cboEndTime.Items.Add(s);
			}

			// Each rebuild resets the end time to start plus 30 minutes, for example 9:00 gives
			// 9:30. Any end time chosen earlier is therefore overwritten whenever the start
			// changes.
			SetAppointmentTime( cboEndTime, timeEnd.Add( TimeSpan.FromMinutes( 30 ) ) );
			
			if ( initialize )
			{
				// A width of -1 lets the drop-down size itself to its items, and right alignment
				// keeps the list under the right-hand end of the combo.
				this.cboEndTime.DropDownListWidth = -1;
				this.cboEndTime.DropDownListAlignment = DropDownListAlignment.Right;
			}
		}

		#endregion //PopulateAppointmentTimeCombos

		#region HookDialogControlEvents
		private void HookDialogControlEvents( bool hook )
		{ 
			if ( hook ) 
			{
				// Hook up events on the dialogs controls that allow us to determine when a control
				// has been modified and thus set the modified flag - it would be simpler
				// to track if any events fired but messages like 'Enter' and 'Leave' can be
				// fired even if modifications were not actually made to a control.
				//
				// In addition to events on the dialogs controls events for the toolbars are 
				// unhooked to make sure that changes do not fire due to programmatic changes
				// made by the dialog.
				//
				this.chkAllDayEvent.CheckedChanged += new EventHandler(this.OnAllDayEventChanged);
				this.txtSubject.TextChanged += new EventHandler(this.OnSubjectChanged);
				this.txtDescription.TextChanged += new EventHandler(this.OnDescriptionChanged);
				this.cboLocation.ValueChanged += new EventHandler(this.OnLocationChanged);
				this.dtpStartTime.ValueChanged += new EventHandler(this.OnAppointmentTimeChanged);
				this.dtpEndTime.ValueChanged += new EventHandler(this.OnAppointmentTimeChanged);
				this.cboStartTime.ValueChanged += new EventHandler(this.OnAppointmentTimeChanged);
				this.cboEndTime.ValueChanged += new EventHandler(this.OnAppointmentTimeChanged);

				// Hook up other miscelaneous events
				this.cboStartTime.Validating += new System.ComponentModel.CancelEventHandler(this.OnAppointmentTimeValidating);
				this.cboEndTime.Validating += new System.ComponentModel.CancelEventHandler(this.OnAppointmentTimeValidating);
				// The time zone combos have two handlers: this one marks the dialog modified, and
				// OnTimeZoneChanged below keeps the two zones in step.
				this.cboTimeZoneStart.SelectionChanged += new EventHandler(this.OnAppointmentTimeChanged);
				this.cboTimeZoneEnd.SelectionChanged += new EventHandler(this.OnAppointmentTimeChanged);

				this.ultraToolbarsManager1.ToolClick += new ToolClickEventHandler(this.OnToolClick);
				this.ultraToolbarsManager1.ToolValueChanged += new ToolEventHandler(this.OnToolValueChanged);
				// The Closing handler asks about unsaved changes and writes the location list to
				// the registry.
				this.Closing += new System.ComponentModel.CancelEventHandler( this.OnDialogClosing );

				// Time zone combos.
				this.cboTimeZoneStart.SelectionChanged += new EventHandler( this.OnTimeZoneChanged );
				this.cboTimeZoneEnd.SelectionChanged += new EventHandler( this.OnTimeZoneChanged );

				// Location editor
				this.cboLocation.KeyDown += new KeyEventHandler(this.OnLocationComboKeyDown);

				// Cancel button
				this.cmdClose.Click += new EventHandler( this.OnCancelButtonClick );
			}
			else
			{
				// Unhook up events on the dialogs controls.
				this.chkAllDayEvent.CheckedChanged -= new EventHandler(this.OnAllDayEventChanged);
				this.txtSubject.TextChanged -= new EventHandler(this.OnSubjectChanged);
				this.txtDescription.TextChanged -= new EventHandler(this.OnDescriptionChanged);
				this.cboLocation.ValueChanged -= new EventHandler(this.OnLocationChanged);
				this.dtpStartTime.ValueChanged -= new EventHandler(this.OnAppointmentTimeChanged);
				this.dtpEndTime.ValueChanged -= new EventHandler(this.OnAppointmentTimeChanged);
				this.cboStartTime.ValueChanged -= new EventHandler(this.OnAppointmentTimeChanged);
				this.cboEndTime.ValueChanged -= new EventHandler(this.OnAppointmentTimeChanged);

				// Unhook up other miscelaneous events
				this.cboStartTime.Validating -= new System.ComponentModel.CancelEventHandler(this.OnAppointmentTimeValidating);
				this.cboEndTime.Validating -= new System.ComponentModel.CancelEventHandler(this.OnAppointmentTimeValidating);
				this.cboTimeZoneStart.SelectionChanged -= new EventHandler(this.OnAppointmentTimeChanged);
				this.cboTimeZoneEnd.SelectionChanged -= new EventHandler(this.OnAppointmentTimeChanged);

				this.ultraToolbarsManager1.ToolClick -= new ToolClickEventHandler(this.OnToolClick);
				this.ultraToolbarsManager1.ToolValueChanged -= new ToolEventHandler(this.OnToolValueChanged);
				this.Closing -= new System.ComponentModel.CancelEventHandler( this.OnDialogClosing );

				// Time zone combos.
				this.cboTimeZoneStart.SelectionChanged -= new EventHandler( this.OnTimeZoneChanged );
				this.cboTimeZoneEnd.SelectionChanged -= new EventHandler( this.OnTimeZoneChanged );

				// Location editor
				this.cboLocation.KeyDown -= new KeyEventHandler(this.OnLocationComboKeyDown);

				// Cancel button
				this.cmdClose.Click -= new EventHandler( this.OnCancelButtonClick );
			}
		}
		#endregion //HookDialogControlEvents

		#region OnDialogControlModified
		private void OnDialogControlModified( Control control )
		{
			// Changes made while the dialog is being filled are ignored. Only edits after
			// InitializeUI set modified.
			if ( isInitializing == false )
				modified = true;
		}
		#endregion //OnDialogControlModified

		#region SetTabOrder
		private void SetTabOrder()
		{
			// Ideally this function would iterate over the appointment panel collection
			// of controls and assign ascending TabStop indices. This task is handled
			// manually for the moment.
			//
			this.lblSubject.TabIndex       = 0;
			this.txtSubject.TabIndex       = 1;
			this.lblLocation.TabIndex      = 2;
			this.cboLocation.TabIndex      = 3;
			this.lblStartTime.TabIndex     = 4;
			this.dtpStartTime.TabIndex     = 5;
			this.cboStartTime.TabIndex     = 6;
			this.cboTimeZoneStart.TabIndex = 7;
			this.chkAllDayEvent.TabIndex   = 8;
			this.lblEndTime.TabIndex       = 9;
			this.dtpEndTime.TabIndex       = 10;
			this.cboEndTime.TabIndex       = 11;
			this.cboTimeZoneEnd.TabIndex   = 12;
			this.txtDescription.TabIndex   = 13;			
		}
		#endregion //SetTabOrder

		#region SetTooltips
		private void SetTooltips()
		{
			Infragistics.Win.UltraWinToolbars.RootToolsCollection tools = this.ultraToolbarsManager1.Tools;

			//
			// Ribbon buttons
			//

			// 'Save' button (Event tab)
			tools["Event_Actions_Save"].SharedProps.ToolTipTitle =
				this.rm.GetString( "SaveAndClose" );
			tools["Event_Actions_Save"].SharedProps.ToolTipText =
				this.rm.GetString( "SaveAndCloseTooltip" );

			// 'Delete' button (Event tab)
			tools["AppMenu_Delete"].SharedProps.ToolTipTitle =
				this.rm.GetString( "Delete" );
			tools["AppMenu_Delete"].SharedProps.ToolTipText =
				this.rm.GetString( "DeleteTooltip" );

			// 'Appointment' button (Event tab)
			tools["Event_Show_Appointment"].SharedProps.ToolTipTitle =
				this.rm.GetString( "ShowAppointment" );
			tools["Event_Show_Appointment"].SharedProps.ToolTipText =
				this.rm.GetString( "ShowAppointmentTooltip" );

			// 'Scheduling' button (Event tab)
			tools["Event_Show_Scheduling"].SharedProps.ToolTipTitle =
				this.rm.GetString( "Scheduling" );
			tools["Event_Show_Scheduling"].SharedProps.ToolTipText =
				this.rm.GetString( "SchedulingTooltip" );

			// 'Categorize' button (Event tab)
			tools["Event_Options_Categorize"].SharedProps.ToolTipTitle =
				this.rm.GetString( "Categorize" );
			tools["Event_Options_Categorize"].SharedProps.ToolTipText =
				this.rm.GetString( "CategorizeTooltip" );

			// 'Reminder' button (Event tab)
			tools["Event_Options_Reminder"].SharedProps.ToolTipTitle =
				this.rm.GetString( "Reminder" );
			tools["Event_Options_Reminder"].SharedProps.ToolTipText =
				this.rm.GetString( "ReminderTooltip" );

			// 'Recurrence' button (Event tab)
			tools["Event_Options_Recurrence"].SharedProps.ToolTipTitle =
				this.rm.GetString( "Recurrence" );
			tools["Event_Options_Recurrence"].SharedProps.ToolTipText =
				this.rm.GetString( "RecurrenceTooltip" );

			// 'TimeZones' button (Event tab)
			tools["Event_Options_TimeZones"].SharedProps.ToolTipTitle =
				this.rm.GetString( "TimeZones" );
			tools["Event_Options_TimeZones"].SharedProps.ToolTipText =
				this.rm.GetString( "TimeZonesTooltip" );

			// 'Spelling' button (Event tab)
			tools["Event_Proofing_Spelling"].SharedProps.ToolTipTitle =
				this.rm.GetString( "Spelling" );
			tools["Event_Proofing_Spelling"].SharedProps.ToolTipText =
				this.rm.GetString( "SpellingTooltip" );

			//
			// Application menu items
			//

			// 'Save' button (Application menu tab)
			tools["AppMenu_Save"].SharedProps.ToolTipTitle =
				this.rm.GetString( "Save" );
			tools["AppMenu_Save"].SharedProps.ToolTipText =
				this.rm.GetString( "SaveTooltip" );

			// 'Close' button (Application menu tab)
			tools["AppMenu_Close"].SharedProps.ToolTipTitle =
				this.rm.GetString( "Close" );
			tools["AppMenu_Close"].SharedProps.ToolTipText =
				this.rm.GetString( "CloseTooltip" );
        }

		#endregion //SetTooltips

		#region PopulateDialogFields
		private void PopulateDialogFields()
		{
			// Used only after ShowHelper has set initialAppointment, so this guard matters only
			// when the method is called out of order.
			if ( initialAppointment == null )
				return;

			// Set the subject of the appointment
			//
			this.txtSubject.Text = initialAppointment.Subject;


			// Set the appointment location
			//
			this.cboLocation.Value = this.initialAppointment.Location;

			// Set the text of the description
			//
			this.txtDescription.Text = this.initialAppointment.Description;

			
			// Set the all day event of the appointment
			//
			this.chkAllDayEvent.Checked = this.initialAppointment.AllDayEvent;

			// Populate the start and end date / time combo boxes
			//
			DateTime appointmentStartTime = this.initialAppointment.StartDateTime;
			DateTime appointmentEndTime = this.initialAppointment.EndDateTime;

			// Only the date goes into the calendar combo. The time of day goes into the time combo
			// on the next lines.
			this.dtpStartTime.Value = appointmentStartTime.Date;
			this.dtpEndTime.Value = appointmentEndTime.Date;

			// The start time must be set before the end time, because setting the start rebuilds
			// the end list and resets the end to start plus 30 minutes.
			this.SetAppointmentTime( this.cboStartTime, appointmentStartTime.TimeOfDay );
			this.SetAppointmentTime( this.cboEndTime, appointmentEndTime.TimeOfDay );

			if ( this.initialAppointment.HasReminder )
			{
				Reminder initialAppointmentReminder = this.initialAppointment.Reminder;
				// A separate copy is kept, so changes made in the dialog reach the appointment's
				// own reminder only when UpdateAppointment runs.
				Reminder reminder = new Reminder();
				reminder.Enabled = initialAppointmentReminder.Enabled;
				reminder.DisplayIntervalUnits = initialAppointmentReminder.DisplayIntervalUnits;
				reminder.DisplayInterval = initialAppointmentReminder.DisplayInterval;
				
				this.Reminder = reminder;
			}

			//find the recurring appointment root and clone it
			if ( this.initialAppointment.IsRecurringAppointmentRoot )
			{
				// The recurrence is edited on a copy. The appointment's recurrence changes only
				// when UpdateAppointment copies this one back.
				this.Recurrence = new AppointmentRecurrence();
				this.Recurrence.InitializeFrom( this.initialAppointment.Recurrence, false );
			}
			else if ( this.initialAppointment.RecurringAppointmentRoot != null )
			{
				this.Recurrence = new AppointmentRecurrence();
				this.recurrence.InitializeFrom( this.initialAppointment.RecurringAppointmentRoot.Recurrence, false );
			}
			else
				this.Recurrence = null;

			// This locks or unlocks the date and time controls to match the recurrence just
			// loaded, and refreshes the status line.
			this.VerifyDialogForRecurrence();

			// See if we can get the extended appointment info
			ExtendedAppointmentInfo appointmentInfo = this.initialAppointment.Tag as ExtendedAppointmentInfo;

			if ( appointmentInfo != null )
			{
				AppointmentCategory category = appointmentInfo.Category;

				if ( category != null )
				{
					// We need to popuilate the category fromt the list of categories used by the
					// appointment dialog instead (for example, we created a new Holiday Appointment
					// category in this app, whereas we have a predefined one in the dialog)

					PopupMenuTool toolCategories = 
						this.ultraToolbarsManager1.Tools["Event_Options_Categorize"] as PopupMenuTool;

					// Categories are matched by Name to an instance from the dialog's own menu,
					// because the AppointmentCategory setter compares by reference.
					for (int i =0; i < toolCategories.Tools.Count; i++)
					{
						StateButtonTool tool = toolCategories.Tools[i] as StateButtonTool;

						//For each category property in the Options button check for the matching category name.
						//If so then set the current category to that property
						object tag = this.ultraToolbarsManager1.Tools[tool.Key].Tag;

						if ( tool != null && tag is AppointmentCategory ) 
						{ 
							AppointmentCategory dialogCategory = tag as AppointmentCategory;

							if ( dialogCategory.Name.Equals( category.Name ) )
							{
								this.AppointmentCategory = dialogCategory;
								break;
							}
						}
					}		
				}

				// Time zones stay hidden unless the stored info names a zone. Setting false first
				// also re-syncs the ribbon button.
				this.TimeZonesVisible = false;

				if ( appointmentInfo.StartTimeZoneName.Length > 0 ||
					appointmentInfo.EndTimeZoneName.Length > 0 )
				{
					// Convert start and end time to appropriate time values
					// for current time zone.
					TimeZoneInfo defaultTimeZone = ((TimeZoneEditor)this.cboTimeZoneStart.Editor).FindByStandardName( TimeZone.CurrentTimeZone.StandardName );
					
					if ( appointmentInfo.StartTimeZoneName.Length > 0 )
					{
						this.cboTimeZoneStart.Text = appointmentInfo.StartTimeZoneName;
						
						TimeSpan startTime = new TimeSpan();
						this.GetAppointmentTime( this.cboStartTime, out startTime );
						
						// The stored time is local. This shows it in the chosen zone by adding
						// (local offset - alternate offset). For example, with a local offset of
						// -5h and an alternate of +1h the adjustment is -6h, so 14:00 is shown as
						// 08:00.
						appointmentStartTime = AdjustTimeForAlternateTimeZone(appointmentStartTime, defaultTimeZone, this.cboTimeZoneStart.Value as TimeZoneInfo);
						this.dtpStartTime.Value = appointmentStartTime.Date;
						// Setting the start time here also rebuilds the end list, so the end time
						// is applied after it.
						this.SetAppointmentTime( this.cboStartTime, appointmentStartTime.TimeOfDay );
					}

					if ( appointmentInfo.EndTimeZoneName.Length > 0 )
					{
						this.cboTimeZoneEnd.Text = appointmentInfo.EndTimeZoneName;

						TimeSpan endTime = new TimeSpan();
						this.GetAppointmentTime( this.cboEndTime, out endTime );

						appointmentEndTime = AdjustTimeForAlternateTimeZone(appointmentEndTime, defaultTimeZone, this.cboTimeZoneEnd.Value as TimeZoneInfo);
						this.dtpEndTime.Value = appointmentEndTime.Date;
						this.SetAppointmentTime(this.cboEndTime, appointmentEndTime.TimeOfDay);
					}

					this.TimeZonesVisible = true;
				}
			}
		} //end PopulateDialogFields

		#endregion // PopulateDialogFields

		#region SetAppointmentTime
		private void SetAppointmentTime( UltraComboEditor comboEditor, TimeSpan value )
		{
			// Populate the appointment times
			double timeIntervals = value.TotalMinutes;
			DateTime time = DateTime.Today.Add( value );
			// The value must be written with the same format as the list items, otherwise the text
			// does not match any item in the list.
			String timeString = time.ToString( TimeFormat );
			comboEditor.Value = timeString;

			// Make sure we populate based on the start time value
			if ( comboEditor == this.cboStartTime )
				this.PopulateAppointmentTimeCombos(false);
		}
		#endregion //SetAppointmentTime

		#region GetAppointmentTime
		private bool GetAppointmentTime( UltraComboEditor comboEditor, out TimeSpan time )
		{
			// If parsing fails, time stays zero and false is returned. Callers that ignore the
			// result use midnight.
			time = new TimeSpan();

			try
			{
				// Parse the string and setthe date to today
				DateTime dateTime = DateTime.Parse( comboEditor.Text );
				time = dateTime.TimeOfDay;
                return true;
			}
			catch (Exception )
			{
                //the date or time could not be parsed
			}

			return false;
		}

		#endregion //GetAppointmentTime


		#region Save

		/// <summary>
		/// Saves the appointment to UltraCalendarInfo's appointment assocaition.
		/// </summary>
		public void Save( bool closeDialog )
		{
			// A new appointment is saved even if nothing was edited. An existing one is saved only
			// when modified.
			if ( modified || !this.isExistingAppointment )
			{
				DialogResult result = DialogResult.Yes;
				
				if ( result == DialogResult.Yes ) // Yes, do nothing
				{
					// Reading this property copies the current control values into the temporary
					// appointment.
					Appointment appointmentToSave = this.Appointment;

					// Fire the Appointment changing event that allows an advanced end-user to
					// validate the appointment's properties (change, cancel, or leave alone).
					AppointmentChangingEventArgs appointmentChangingEvent =
						new AppointmentChangingEventArgs( appointmentToSave );
					if ( AppointmentChanging != null )
					{
						AppointmentChanging( this, appointmentChangingEvent );
					}
			
					// If the event has not been cancelled we can perform the work necessary
					// to save the appointment.
					//
					// An example of implementing the AppointmentChangingEvent would be preventing
					// and Appointment with a particular title form being added to avoid conflicts,
					// or 'releasing' an appointment resource from a scheduling operation if the user
					// cancelled the changes.
					//
					if ( appointmentChangingEvent.Cancel == false )
					{
						// An existing appointment is updated in place from the controls. A new one
						// is added, and the added instance becomes initialAppointment.
						if ( isExistingAppointment )
							UpdateAppointment( this.initialAppointment );
						else
							this.initialAppointment = this.calendarInfo.Appointments.Add( appointmentToSave );
					
						// From here on the dialog treats the appointment as existing, so a later
						// save or delete acts on the stored instance.
						this.isExistingAppointment = true;
						this.modified = false;

						// Fire the Appointment changed event that lets the end user been informed
						// that an appointment was added or modified. The Original Appointment property
						// of this event is Null if the appointment is new or has been modified. The 
						// Original Appointment property can be used to obtain information about
						// the appontment before the modifications were made.
						AppointmentChangedEventArgs appointmentChangedEvent = 
							new AppointmentChangedEventArgs( this.initialAppointment );
					
						if ( AppointmentChanged != null )
							AppointmentChanged( this, appointmentChangedEvent );
					}
				}
				else if ( result == DialogResult.No && true == closeDialog )
				{
					// Don't save, but close the dialog
					this.modified = false;
				}
			}

			// If the close dialog flag is true, close the dialog
			if ( closeDialog )
				this.Close();
		}
		#endregion //Save

		#region UpdateAppointment
		private void UpdateAppointment( Appointment appointment )
		{	
			// These casts rely on AllowNull being false, which InitializeUI sets.
			DateTime startDateTime = (DateTime)this.dtpStartTime.Value;
			DateTime endDateTime = (DateTime)this.dtpEndTime.Value;

			TimeSpan startTime = new TimeSpan();
			TimeSpan endTime = new TimeSpan();

			this.GetAppointmentTime( this.cboStartTime, out startTime );
			this.GetAppointmentTime( this.cboEndTime, out endTime );

			// Set the time portion of each date/time value separately from the date portion.
			// This allows us the let the user edit the date/time within a paragraph
			startDateTime = startDateTime.Add( startTime );
			endDateTime = endDateTime.Add( endTime );

			// Now convert the start and end dates to the current time zone
			String currentTimeZoneName = String.Empty;
			String alternateTimeZoneName = String.Empty;
			if ( this.TimeZonesVisible )
			{
				TimeZoneInfo defaultTimeZone = ((TimeZoneEditor)this.cboTimeZoneStart.Editor).FindByStandardName( TimeZone.CurrentTimeZone.StandardName );
				TimeZoneInfo startAlternateTimeZone = (TimeZoneInfo) this.cboTimeZoneStart.Value;
				TimeZoneInfo endAlternateTimeZone = (TimeZoneInfo) this.cboTimeZoneEnd.Value;

				// Modify the start and end times if the alternate time zone is not the same
				// as the default time zone
				if( startAlternateTimeZone.UtcOffset != defaultTimeZone.UtcOffset )
				{
					// This reverses the display conversion: it subtracts (local offset - alternate
					// offset), so with -5h and +1h, 08:00 entered becomes 14:00 local.
					startDateTime = AdjustTimeForCurrentTimeZone( startDateTime, defaultTimeZone, startAlternateTimeZone );
					// store the name with which to tag the appointment
					currentTimeZoneName = startAlternateTimeZone.DisplayName;
				}
				if ( endAlternateTimeZone.UtcOffset != defaultTimeZone.UtcOffset )
				{
					endDateTime = AdjustTimeForCurrentTimeZone( endDateTime, defaultTimeZone, endAlternateTimeZone );
					// store the name with which to tag the appointment
					alternateTimeZoneName = endAlternateTimeZone.DisplayName;
				}
			}

			// Set the all day event of the appointment
			//
			appointment.AllDayEvent = this.chkAllDayEvent.Checked;

			// Now modify appointment StartDateTime and EndDateTime properties. For a recurring
			// appointment don't modify the properties
			//
			if ( this.IsEditingRootAppointment == false )
			{
				appointment.StartDateTime = startDateTime;
				appointment.EndDateTime = endDateTime;
			}

			// Set the subject of the appointment
			//
			appointment.Subject = this.txtSubject.Text;

			// Set the appointment location
			//
			appointment.Location = this.cboLocation.Text;
			
			// Set the text of the description
			//
			appointment.Description = this.txtDescription.Text;

			// Check for the value of the reminder interval
			Reminder reminder = this.Reminder;
			
			// A disabled or missing reminder ('None') turns the appointment's existing reminder off.
			if ( reminder != null && reminder.Enabled == true )
			{
				appointment.Reminder.DisplayInterval = reminder.DisplayInterval;
				appointment.Reminder.DisplayIntervalUnits = reminder.DisplayIntervalUnits;
				appointment.Reminder.Enabled = true;
			}
			else if ( appointment.HasReminder )
				appointment.Reminder.Enabled = false;

			// If the appointment has a recurrence associated with it then we need to  make
			// sure we modify it. Specifcially we need to eher remove it or change it.
			//
			Appointment appointmentRecurringAppointment = this.initialAppointment.RecurringAppointmentRoot != null ?
				this.initialAppointment.RecurringAppointmentRoot : appointment;
            AppointmentRecurrence recurrence = appointmentRecurringAppointment.Recurrence;

			// There are four cases: remove an existing recurrence, update it in place, attach a
			// new copy, or leave none.
			if ( recurrence != null && this.Recurrence == null ) 
			{
				appointmentRecurringAppointment.Recurrence = null;
			}
			else if ( recurrence != null ) 
			{
				recurrence.InitializeFrom( this.Recurrence, false );					
			}
			else if ( this.Recurrence != null ) 
			{
				appointmentRecurringAppointment.Recurrence = new AppointmentRecurrence();
				appointmentRecurringAppointment.Recurrence.InitializeFrom(this.Recurrence, false);					
			}
			else 
			{
				appointmentRecurringAppointment.Recurrence = null;
			}
			
			// Now the hard part - if the appointment has an AppointmentCategory associated with it
			// then we need to modify that. To have access to the current appointments favorite
			// information we could cast the Tag or DataKey property of the appointment to be
			// of type ExtendedAppointmentInfo, but this can lead to synchronization issues as an
			// existing appointment's Tag may not be up-to-date with the dialog's ExtendedAppointmentInfo
			// object. Therefore we make sure that the appointment's data and Tag are synchronized below.
			// This copies all the ExtendedAppointmentInfo information and not just the Category information.
			//
			ExtendedAppointmentInfo appointmentInfo = new ExtendedAppointmentInfo( appointment );

			appointmentInfo.InitializeFrom( this.ExtendedAppointmentInfo );
			appointment.Tag = appointmentInfo;
		}
		#endregion //UpdateAppointment

		#region AdjustTimeForCurrentTimeZone
		private static DateTime AdjustTimeForCurrentTimeZone(DateTime dateTime, TimeZoneInfo currentTimeZone, TimeZoneInfo altTimeZone)
		{
			TimeSpan internalAdjustment = currentTimeZone.UtcOffset.Subtract(altTimeZone.UtcOffset);
			dateTime = dateTime.Subtract( internalAdjustment );
		
			return dateTime;
		}
		#endregion //AdjustTimeForCurrentTimeZone

		#region AdjustTimeForAlternateTimeZone
		private static DateTime AdjustTimeForAlternateTimeZone(DateTime dateTime, TimeZoneInfo currentTimeZone, TimeZoneInfo altTimeZone)
		{
			TimeSpan internalAdjustment = currentTimeZone.UtcOffset.Subtract(altTimeZone.UtcOffset);

			dateTime = dateTime.Add(internalAdjustment);

			return dateTime;
		}
		#endregion //AdjustTimeForAlternateTimeZone

		#region PopulateListView

		private void PopulateListView()
		{
			this.lvwScheduling.View = UltraListViewStyle.Details;
			this.lvwScheduling.ViewSettingsDetails.ImageSize = Size.Empty;
			this.lvwScheduling.ViewSettingsDetails.ColumnHeaderStyle = HeaderStyle.WindowsXPCommand;
			// Columns are cleared along with the items, because this runs on every switch to the
			// Scheduling view.
			this.lvwScheduling.Items.Clear();
			this.lvwScheduling.SubItemColumns.Clear();

			// This combines the short date with the time format without seconds, for example
			// "M/d/yyyy h:mm tt".
			String dateTimeFormatString = String.Concat(System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern, " ", TimeFormat);

			this.lvwScheduling.MainColumn.Text = this.rm.GetString( "Subject" );
			this.lvwScheduling.MainColumn.DataType = typeof(System.String);
			UltraListViewSubItemColumn columnStart = this.lvwScheduling.SubItemColumns.Add( "StartDateTime");
			columnStart.DataType = typeof(System.DateTime);
			columnStart.Format = dateTimeFormatString;
			UltraListViewSubItemColumn columnEnd = this.lvwScheduling.SubItemColumns.Add( "EndDateTime");
			columnEnd.DataType = typeof(System.DateTime);
			columnEnd.Format = dateTimeFormatString;
			UltraListViewSubItemColumn columnCategory = this.lvwScheduling.SubItemColumns.Add( "Category" );
			columnCategory.DataType = typeof(System.String);
			// Appointments without a category show this text in the Category column.
			columnCategory.NullText = this.rm.GetString( "NoCategory" );

			UltraListViewItemsCollection itemCollection = this.lvwScheduling.Items;

			AppointmentsCollection appointments = this.calendarInfo.Appointments;

			for( int i = 0; i < appointments.Count; ++i )
			{
				Appointment appointment = appointments[i];
				String subject = appointment.Subject;
				DateTime start = appointment.StartDateTime;
				DateTime end = appointment.EndDateTime;

				AppointmentCategory category = null;
					
				if ( appointment.Tag != null && appointment.Tag is ExtendedAppointmentInfo )
				{
					category = ((ExtendedAppointmentInfo)appointment.Tag).Category;
				}
				object[] itemData = new object[]{ start, end, category };

				UltraListViewItem item = new UltraListViewItem( subject, itemData );

				itemCollection.Add( item );

				if ( category != null )
				{
					// The tool key is built from the category name, so a category whose name has
					// no matching "AppointmentCategory_" tool will not resolve here.
					String toolKey = String.Format( "AppointmentCategory_{0}", category.Name );

					item.SubItems["Category"].Appearance.Image = this.ultraToolbarsManager1.Tools[toolKey].SharedProps.AppearancesSmall.Appearance.Image;
				}
			}

			// The width is split evenly over the main column and the three sub-item columns. For
			// example, a client width of 402 gives (402 - 2) / 4 = 100 per column.
			int listWidth = this.lvwScheduling.ClientRectangle.Width - 2;
			listWidth = listWidth / (this.lvwScheduling.SubItemColumns.Count + 1);

			this.lvwScheduling.MainColumn.Width = listWidth;
			columnStart.Width = listWidth;
			columnEnd.Width = listWidth;
			columnCategory.Width = listWidth;

		}

		#endregion //PopulateListView
		
		#region VerifyAppointmentStatus
		private void VerifyAppointmentStatus()
		{
			// Clear the existing status message
			this.lblStatus.Text = String.Empty;

			if ( this.IsEditingRootAppointment )
			{
				this.lblStatus.Text = this.Recurrence.Description;
			}
			else if ( this.initialAppointment.StartDateTime < DateTime.Now )
			{
				this.lblStatus.Text = AppointmentDialogResources.AppointmentInThePast;
			}
			else
			{
                // Retrieve the current appointments in our schedule

                // We need to get all the appointments in the range we are
                // checking, even if they don't start or end during our range.
				AppointmentsCollection appointmentsInRange =
					this.calendarInfo.GetAppointmentsInRange( this.initialAppointment.StartDateTime, this.initialAppointment.EndDateTime);

				int numAppointments = appointmentsInRange.Count;

				// The range includes the existing appointment itself, so one match means a
				// conflict only for a new appointment.
				if ( numAppointments > 1 || ( numAppointments > 0 && this.isExistingAppointment == false ) )
				{
					this.lblStatus.Text = AppointmentDialogResources.AppointmentConflicts;
				}
			}

			// Hide the status label if it has no text...
			//
			if ( this.lblStatus.Text.Length == 0 )
				this.lblStatus.Visible = false;
		}
		#endregion //VerifyAppointmentStatus

		#region PopulateLocation
		private void PopulateLocationCombo()
		{
			this.cboLocation.Items.Clear();

			// Open the subkey for location list registry entries, creating it if it doesn't already exist.
			RegistryKey locationKey = Registry.CurrentUser.CreateSubKey( APP_REGISTRY_PATH + @"\LocationList", RegistryKeyPermissionCheck.ReadSubTree );

			// Get an array of the location names
			String[] locationNames = locationKey.GetSubKeyNames();

			String location = null;

			// Populate the location combo editor
			//
			for ( int i = 0; i < locationNames.Length; ++i )
			{					
				location = locationNames[i];

				if ( null != location )
					this.cboLocation.Items.Add( location );
			}
		}
		#endregion //PopulateLocation

		#region SaveLocationCombo
		private void SaveLocationsToRegistry()
		{
			// Clear the existing location registry entries and then re-add all the items in the location combo
			this.ClearLocationsFromRegistry();

			// Create a key based on the application's path.
			RegistryKey key = Registry.CurrentUser.CreateSubKey( APP_REGISTRY_PATH );

			// Create the location list sub key...
			RegistryKey locationKey = key.CreateSubKey( "LocationList" );

			// Add all the items that are in the dialogs location combo editor...
			ValueListItem item;

			for ( int i = 0; i < this.cboLocation.Items.Count; ++i )
			{
				item = this.cboLocation.Items[i];
				// The subkey name comes from the item's DataValue, which is the location text
				// added in OnLocationComboKeyDown or PopulateLocationCombo.
				locationKey.CreateSubKey( item.DataValue as String );
			}
		}
		#endregion //SaveLocationCombo

		#region ClearLocationsFromRegistry
		private void ClearLocationsFromRegistry()
		{
			// Cear the location list sub key...
			RegistryKey key = Registry.CurrentUser.CreateSubKey( APP_REGISTRY_PATH, RegistryKeyPermissionCheck.ReadWriteSubTree );
			// DeleteSubKeyTree throws if "LocationList" is absent. PopulateLocationCombo creates
			// it when the dialog is opened, before this can run.
			key.DeleteSubKeyTree( "LocationList" ) ;
		}
		#endregion //ClearLocationsFromRegistry

		#region VerifyDialogForRecurrence
		private void VerifyDialogForRecurrence()
		{
			// While the root of a series is being edited, its dates, times, zones and all-day flag
			// are all locked.
			bool locked = this.IsEditingRootAppointment;

			// Modify the dates and times of the dialog
			this.dtpStartTime.Enabled = !locked;
			this.dtpEndTime.Enabled = !locked;
			this.cboStartTime.Enabled = !locked;
			this.cboEndTime.Enabled = !locked;

			// Modify time zones
			this.cboTimeZoneStart.Enabled = !locked;
			this.cboTimeZoneEnd.Enabled = !locked;

			// Modify the all-day event checkbox
			this.chkAllDayEvent.Enabled = !locked;

			// Verify the appoitnment status...
			this.VerifyAppointmentStatus();
		}
		#endregion // VerifyDialogForRecurrence

		#region OnAllDayEventChanged
		private void OnAllDayEventChanged( object sender, EventArgs e )
		{
			UltraCheckEditor control = sender as UltraCheckEditor;
			
			// Disable the start and end times if this is an all day event
			bool isAllDayEvent = control != null ? control.Checked : false;
			this.cboStartTime.Enabled = !isAllDayEvent;
			this.cboEndTime.Enabled = !isAllDayEvent;
			this.cboTimeZoneStart.Enabled = !isAllDayEvent;
			this.cboTimeZoneEnd.Enabled = !isAllDayEvent;

			// Notify anyone listening that a control has been modified...
			this.OnDialogControlModified( control );
		}
		#endregion // OnAllDayEventChanged

		#region OnSubjectChanged
		private void OnSubjectChanged( object sender, EventArgs e )
		{
			UltraTextEditor control = sender as UltraTextEditor;

			// Notify anyone listening that a control has been modified...
			this.OnDialogControlModified( control );
		}
		#endregion // OnSubjectChanged

		#region OnDescriptionChanged
		private void OnDescriptionChanged( object sender, EventArgs e )
		{
			UltraTextEditor control = sender as UltraTextEditor;

			// Notify anyone listening that a control has been modified...
			this.OnDialogControlModified( control );
		}
		#endregion // OnDescriptionChanged

		#region OnLocationChanged
		private void OnLocationChanged( object sender, EventArgs e )
		{
			UltraComboEditor control = sender as UltraComboEditor;

			// Notify anyone listening that a control has been modified...
			this.OnDialogControlModified( control );
		}
		#endregion // OnLocationChanged

		#region OnAppointmentTimeChanged
		private void OnAppointmentTimeChanged( object sender, EventArgs e )
		{
			Control control = sender as Control;
			
			if ( sender == this.cboStartTime )
			{
				// A new start time rebuilds the end list and resets the end to start plus 30
				// minutes.
				this.PopulateAppointmentTimeCombos( false );
			}
			else if ( sender == cboEndTime  )
			{
				// The start and end times are a special case: we need to make
				// sure that the end time occurs after the start time.
				//
				TimeSpan timeStart = new TimeSpan();
				TimeSpan timeEnd = new TimeSpan();

				bool validTimeStart = GetAppointmentTime( this.cboStartTime, out timeStart );
				bool validTimeEnd = GetAppointmentTime( this.cboEndTime, out timeEnd );

				// Make sure we are working with valid time - the user may have shutdown
				// the application (or switched tabs) after changing the Start Time but before
				// changing the end time
				if ( validTimeStart && validTimeEnd )
				{
					// An end time that becomes earlier than the start is read as the next day. For
					// example, start 23:00 and end 00:30 moves the end date forward one day, once:
					// further changes that keep the end before the start (each key typed) leave it, and
					// so does filling the dialog from an appointment, whose end date is already right.
					bool endBeforeStart = timeEnd.Subtract( timeStart ).TotalMinutes < 0, wasBeforeStart = this.endBeforeStart;
					this.endBeforeStart = endBeforeStart;
					if ( endBeforeStart && !wasBeforeStart && !this.isInitializing )
					{
						DateTime dateTime = (DateTime)this.dtpEndTime.Value;
						// Setting the end date raises this handler again for dtpEndTime, and that
						// call falls through to only mark the dialog modified.
						this.dtpEndTime.Value = dateTime.AddDays( 1 );
					}
				}
			}

			// Notify anyone listening that a control has been modified...
			this.OnDialogControlModified( control );
		}
		#endregion // OnAppointmentTimeChanged

		#region OnAppointmentTimeValidating
		private void OnAppointmentTimeValidating( object sender, System.ComponentModel.CancelEventArgs e)
		{
			UltraComboEditor control = sender as UltraComboEditor;
			TimeSpan time = new TimeSpan();

			if ( !this.GetAppointmentTime( control, out time ) )
			{
				// Failed to convert the given string - notify the user it is invalid
				e.Cancel = true;

				MessageBox.Show( this, AppointmentDialogResources.AppointmentTimeInvalid , AppointmentDialogResources.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning );
				control.Select();
				control.SelectAll();
			}
		}
		#endregion // OnAppointmentTimeValidating

		#region OnToolClick
		private void OnToolClick(object sender, ToolClickEventArgs e)
		{
			ToolBase tool = e.Tool;
			String  key = tool.Key;


			if ( tool is StateButtonTool )
			{
				StateButtonTool stateTool = tool as StateButtonTool;
				// Category buttons are identified by their shared Category, so that they are
				// handled before the key switch and leave through the early return.
				if ( stateTool.SharedProps.Category == "AppointmentCategories")
				{
					// Get the attached category (on the button tool's 'value' property
					this.AppointmentCategory = this.ultraToolbarsManager1.Tools[stateTool.Key].Tag as AppointmentCategory;
					return;
				}
			}

			switch ( key ) 
			{ 
				case "Event_Actions_Save":
					this.Save( true );
					break;

				case "Event_Actions_AssignOwner":
					break;

				case "Event_Show_Appointment":
					this.View = AppointmentDialog2007View.Appointment;
					break;

				case "Event_Show_Scheduling":
					this.View = AppointmentDialog2007View.Scheduling;
					break;

				case "Event_Options_Recurrence":
					AppointmentRecurrence recurrence = this.Recurrence;
					bool hasRecurrence = recurrence != null;

					// Reading Appointment refreshes the temporary copy from the controls. A new
					// recurrence is attached only to that copy, not to the stored appointment.
					Appointment appointment = this.Appointment;
					if (!hasRecurrence)
					{
						recurrence = new AppointmentRecurrence();

						appointment.Recurrence = recurrence;
					}

					// Present the dialog..
					RecurrenceDialog2007 recurrenceDialog = new RecurrenceDialog2007(
						appointment, recurrence, 
						true, // start with the selected appointment's recurrence visible
						hasRecurrence, 
						recurrence.Variances.Count > 0 );

					recurrenceDialog.ShowDialog( );

					if ( recurrenceDialog.Result == RecurrenceDialogResult.OK ||
						 recurrenceDialog.Result == RecurrenceDialogResult.RemoveRecurrence )
					{
						// Both Ok and RemoveRecurrence replace the dialog's recurrence. Ok stores
						// a copy of the new one, and Remove leaves null.
						this.recurrence = null;

						if ( recurrenceDialog.Result == RecurrenceDialogResult.OK )
						{
							this.recurrence = new AppointmentRecurrence();
							this.recurrence.InitializeFrom(recurrenceDialog.Recurrence, false);

							this.modified = true;
						}
						else if ( hasRecurrence )
						{
							this.modified = true;
						}

						this.VerifyDialogForRecurrence();
					}

					// The dialog is disposed whatever the result, since it is not used after it
					// closes.
					recurrenceDialog.Dispose();
					break;

				case "Event_Options_TimeZones":
					StateButtonTool timeZonesButton = tool as StateButtonTool;

					// Set the state of the time zones on the dialog
					this.TimeZonesVisible = timeZonesButton.Checked;

					break;

				case "Event_Proofing_Spelling":
					// Invoke the spell checker.
					this.ultraSpellChecker1.ShowSpellCheckDialog( this.txtDescription );
					break;

				case "AppMenu_Save":
					this.Save( false );
					break;

				case "AppMenu_Delete":

					// Each branch below that closes sets modified to false first, so the Closing
					// handler does not also prompt to save.
					DialogResult dialogResult = DialogResult.None;
					Appointment appointmentToRemove = this.initialAppointment;

					if ( this.initialAppointment.RecurringAppointmentRoot != null )
					{
						// Present the dialog...
						RecurrenceEditTypeDialog dialog = 
							new RecurrenceEditTypeDialog( appointmentToRemove, RecurrenceEditTypeDialogType.Delete );

						dialog.ShowDialog( this );

						switch ( dialog.Result )
						{
							case RecurrenceEditTypeDialogResult.Cancel:
								// Do nothing
			
								return;
							case RecurrenceEditTypeDialogResult.Occurrence:

								dialogResult = MessageBox.Show( this, AppointmentDialogResources.MsgConfirmDelete, AppointmentDialogResources.AppTitle, MessageBoxButtons.YesNo );

								// Yes, delete it
								if ( dialogResult == DialogResult.Yes )
								{
									this.initialAppointment.IsRemoved = true;
									this.modified = false;
									this.Close();
									return;
								}
								break;
							case RecurrenceEditTypeDialogResult.Series:

								// Simply remove the root appointment
								//
								this.calendarInfo.Appointments.Remove(this.initialAppointment.RecurringAppointmentRoot);

								this.modified = false;
								this.Close();
								return;
						}
					}
					else 
					{
						// A new appointment that was never edited was never added to the calendar,
						// so closing is all that is needed.
						if (!this.isExistingAppointment && !this.modified)
						{
							// A new appointment was created but no modifications
							// were made to it - simply close the dialog without
							// deleteing it from the collection, nor prompting
							// the user.
							this.Close();
							return;
						}

						dialogResult = DialogResult.Yes;
						// An unmodified existing appointment is deleted without a confirmation
						// prompt. Only pending edits trigger one.
						if (this.modified)
							dialogResult = System.Windows.Forms.MessageBox.Show(this, AppointmentDialogResources.MsgConfirmDelete, AppointmentDialogResources.AppTitle, System.Windows.Forms.MessageBoxButtons.YesNo);

						// Yes, delete it
						if ( dialogResult == DialogResult.Yes ) 
						{
							// A new appointment was never added to the calendar, so there is
							// nothing to remove.
							if ( this.isExistingAppointment )
								this.calendarInfo.Appointments.Remove( appointmentToRemove );

							this.modified = false;
							this.Close();
						}
					}
					break;

				case "AppMenu_Close":
					// Closing from the menu saves first, so a new appointment is added even if it
					// was never edited.
					this.Save( true );
					break;
			}
		}
		#endregion // OnToolClick

		#region OnToolValueChanged
		private void OnToolValueChanged(object sender, ToolEventArgs e)
		{
			ComboBoxTool comboToolReminder = e.Tool as ComboBoxTool;
			Reminder reminder;

			// Only the reminder combo is handled here. Other tools' value changes are ignored.
			if ( comboToolReminder != null && comboToolReminder.Key == "Event_Options_Reminder" ) // Reminder tool... 
			{ 
				// Simply obtain the reminder and assign to the property
				reminder = comboToolReminder.Value as Reminder;
				this.Reminder = reminder;
			}
		}
		#endregion // OnToolValueChanged

		#region OnDialogClosing
		private void OnDialogClosing( object sender, System.ComponentModel.CancelEventArgs e )
		{
			// See if the user has modified anything...
			//
			if ( this.modified ) 
			{
				System.Windows.Forms.DialogResult dialogResult = MessageBox.Show( this, AppointmentDialogResources.MsgSaveChanges, AppointmentDialogResources.AppTitle, MessageBoxButtons.YesNoCancel );

				// If the user selected cancel then prevent the dialog from closing...
				//
				if ( dialogResult == DialogResult.Cancel )
				{
					e.Cancel = true;
				}
				// If the selected yes then save the appointment...
				//
				else if ( dialogResult == DialogResult.Yes )
					this.Save( false );
			}

			// Locations are written on every close that is not cancelled, including closes without
			// saving.
			if ( !e.Cancel )
			{
				// Save the locations in the registry
				this.SaveLocationsToRegistry();
			}
		}
		#endregion //OnDialogClosing

		#region OnTimeZoneChanged
		private void OnTimeZoneChanged( object sender, EventArgs e )
		{
			UltraTimeZoneEditor timeZoneEditor = sender as UltraTimeZoneEditor;

			// If the specified time zone combo editor is the 'Begins' combo, then 
			// switch the value of the 'Ends' combo editor, otherwise switch the
			// value of the begins combo editor.
			if ( sender == this.cboTimeZoneStart )
			{
				// Both combos always show the same zone: picking one sets the other to the same
				// index.
				this.cboTimeZoneEnd.SelectedIndex = timeZoneEditor.SelectedIndex;
								
				// Update the extended appointment info information with the correct time zone information.
				this.StartTimeZoneName = this.cboTimeZoneStart.Text;
			}
			else
			{
				this.cboTimeZoneStart.SelectedIndex = timeZoneEditor.SelectedIndex;

				// Update the extended appointment info information with the correct time zone information.
				this.EndTimeZoneName = this.cboTimeZoneEnd.Text;
			}
		}
		#endregion // OnTimeZoneChanged

		#region OnLocationComboKeyDown
		private void OnLocationComboKeyDown(object sender, KeyEventArgs e)
		{
			UltraComboEditor comboEditor = sender as UltraComboEditor;

			// An entry is added only on Enter with the list closed and text not already in it.
			// FindString returns -1 when the text is not found.
			if ( e.KeyData == Keys.Return && !comboEditor.Editor.IsDroppedDown && comboEditor.FindString( comboEditor.Text ) == -1 )
			{
				// The list is capped at MAX_LOCATION_LIST_ITEMS (5). The oldest entry, at index 0,
				// is dropped to make room.
				if ( comboEditor.Items.Count == MAX_LOCATION_LIST_ITEMS )
					comboEditor.Items.RemoveAt( 0 );
				
				comboEditor.Items.Add( comboEditor.Text );
			}
		}
		#endregion // OnLocationComboKeyDown

		#region OnCancelButtonClick

		private void OnCancelButtonClick( object sender, EventArgs e )
		{
			// cmdClose is the dialog's cancel button, so hitting Esc triggers
			// this method and closes the dialog.
			this.Close();
		}

		#endregion //OnCancelButtonClick

		#region Dispose
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				// Unhook the dialogs control events
				this.HookDialogControlEvents( false );

				// Close and cleanup the Application menu stream and InportImage.
				if ( this.applicationMenuButtonImageStream != null )
				{
                    this.applicationMenuButtonImageStream.Close();
					this.applicationMenuButtonImageStream = null;
				}

				if(components != null)
				{
					components.Dispose();
				}
			}

			base.Dispose( disposing );
		}
		#endregion //Dispose
		#endregion //PrivateMethods

		#region Component Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(AppointmentDialog2007));
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.OptionSet optionSetAppointmentCategory = new Infragistics.Win.UltraWinToolbars.OptionSet("AppointmentCategory");
			Infragistics.Win.UltraWinToolbars.OptionSet optionSetView = new Infragistics.Win.UltraWinToolbars.OptionSet("View");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("AppMenu_Save");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Event_Actions_Save");
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool1 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Event_Show_Appointment", "View");
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool2 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Event_Show_Scheduling", "View");
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Event_Options_Recurrence");
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool3 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Event_Options_TimeZones", "");
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Event_Proofing_Spelling");
			Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ComboBoxTool comboBoxTool1 = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("Event_Options_Reminder");
			Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
			Infragistics.Win.ValueList valueListReminder = new Infragistics.Win.ValueList(0);
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Event_Options_Categorize");
			Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("AppMenu_Save");
			Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("AppMenu_Delete");
			Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("AppMenu_Close");
			Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool4 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Blue", "AppointmentCategory");
			Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool5 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Red", "AppointmentCategory");
			Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool6 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Green", "AppointmentCategory");
			Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool7 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Purple", "AppointmentCategory");
			Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool8 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Silver", "AppointmentCategory");
			Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool9 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Holiday", "AppointmentCategory");
			Infragistics.Win.Appearance appearance24 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool10 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_None", "AppointmentCategory");
			Infragistics.Win.Appearance appearance25 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.LabelTool labelTool1 = new Infragistics.Win.UltraWinToolbars.LabelTool("AppMenu_About");
			this.frmAppointmentDialog_Fill_Panel = new System.Windows.Forms.Panel();
			this.cmdClose = new System.Windows.Forms.Button();
			this.pnlAppointment = new System.Windows.Forms.Panel();
			this.cboTimeZoneEnd = new Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor();
			this.cboTimeZoneStart = new Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor();
			this.txtDescription = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
			this.lblSeparator2 = new Infragistics.Win.Misc.UltraLabel();
			this.chkAllDayEvent = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.cboEndTime = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.cboStartTime = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.dtpEndTime = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
			this.dtpStartTime = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
			this.lblEndTime = new Infragistics.Win.Misc.UltraLabel();
			this.lblStartTime = new Infragistics.Win.Misc.UltraLabel();
			this.lblSeparator1 = new Infragistics.Win.Misc.UltraLabel();
			this.cboLocation = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.txtSubject = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
			this.lblLocation = new Infragistics.Win.Misc.UltraLabel();
			this.lblSubject = new Infragistics.Win.Misc.UltraLabel();
			this.lblStatus = new Infragistics.Win.Misc.UltraLabel();
			this.pnlScheduling = new System.Windows.Forms.Panel();
			this.lvwScheduling = new Infragistics.Win.UltraWinListView.UltraListView();
			this.ultraSpellChecker1 = new Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker(this.components);
			this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
			this._AppointmentDialog2007_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._AppointmentDialog2007_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._AppointmentDialog2007_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this.frmAppointmentDialog_Fill_Panel.SuspendLayout();
			this.pnlAppointment.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.cboTimeZoneEnd)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboTimeZoneStart)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.txtDescription)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.chkAllDayEvent)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboEndTime)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboStartTime)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.dtpEndTime)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.dtpStartTime)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboLocation)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.txtSubject)).BeginInit();
			this.pnlScheduling.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.lvwScheduling)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraSpellChecker1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
			this.SuspendLayout();
			// 
			// frmAppointmentDialog_Fill_Panel
			// 
			this.frmAppointmentDialog_Fill_Panel.Controls.Add(this.cmdClose);
			this.frmAppointmentDialog_Fill_Panel.Controls.Add(this.pnlAppointment);
			this.frmAppointmentDialog_Fill_Panel.Controls.Add(this.pnlScheduling);
			this.frmAppointmentDialog_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
			resources.ApplyResources(this.frmAppointmentDialog_Fill_Panel, "frmAppointmentDialog_Fill_Panel");
			this.frmAppointmentDialog_Fill_Panel.Name = "frmAppointmentDialog_Fill_Panel";
			this.frmAppointmentDialog_Fill_Panel.Paint += new System.Windows.Forms.PaintEventHandler(this.frmAppointmentDialog_Fill_Panel_Paint);
			// 
			// cmdClose
			// 
			this.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			resources.ApplyResources(this.cmdClose, "cmdClose");
			this.cmdClose.Name = "cmdClose";
			// 
			// pnlAppointment
			// 
			this.pnlAppointment.Controls.Add(this.cboTimeZoneEnd);
			this.pnlAppointment.Controls.Add(this.cboTimeZoneStart);
			this.pnlAppointment.Controls.Add(this.txtDescription);
			this.pnlAppointment.Controls.Add(this.lblSeparator2);
			this.pnlAppointment.Controls.Add(this.chkAllDayEvent);
			this.pnlAppointment.Controls.Add(this.cboEndTime);
			this.pnlAppointment.Controls.Add(this.cboStartTime);
			this.pnlAppointment.Controls.Add(this.dtpEndTime);
			this.pnlAppointment.Controls.Add(this.dtpStartTime);
			this.pnlAppointment.Controls.Add(this.lblEndTime);
			this.pnlAppointment.Controls.Add(this.lblStartTime);
			this.pnlAppointment.Controls.Add(this.lblSeparator1);
			this.pnlAppointment.Controls.Add(this.cboLocation);
			this.pnlAppointment.Controls.Add(this.txtSubject);
			this.pnlAppointment.Controls.Add(this.lblLocation);
			this.pnlAppointment.Controls.Add(this.lblSubject);
			this.pnlAppointment.Controls.Add(this.lblStatus);
			resources.ApplyResources(this.pnlAppointment, "pnlAppointment");
			this.pnlAppointment.Name = "pnlAppointment";
			// 
			// cboTimeZoneEnd
			// 
			resources.ApplyResources(this.cboTimeZoneEnd, "cboTimeZoneEnd");
			this.cboTimeZoneEnd.Name = "cboTimeZoneEnd";
			// 
			// cboTimeZoneStart
			// 
			resources.ApplyResources(this.cboTimeZoneStart, "cboTimeZoneStart");
			this.cboTimeZoneStart.Name = "cboTimeZoneStart";
			// 
			// txtDescription
			// 
			this.txtDescription.AlwaysInEditMode = true;
			resources.ApplyResources(this.txtDescription, "txtDescription");
			this.txtDescription.Name = "txtDescription";
			this.txtDescription.Scrollbars = System.Windows.Forms.ScrollBars.Vertical;
			// 
			// lblSeparator2
			// 
			resources.ApplyResources(this.lblSeparator2, "lblSeparator2");
			appearance1.BackColor = System.Drawing.SystemColors.ControlDark;
			this.lblSeparator2.Appearance = appearance1;
			this.lblSeparator2.Name = "lblSeparator2";
			// 
			// chkAllDayEvent
			// 
			this.chkAllDayEvent.BackColor = System.Drawing.Color.Transparent;
			this.chkAllDayEvent.BackColorInternal = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.chkAllDayEvent, "chkAllDayEvent");
			this.chkAllDayEvent.Name = "chkAllDayEvent";
			this.chkAllDayEvent.UseMnemonics = true;
			// 
			// cboEndTime
			// 
			resources.ApplyResources(this.cboEndTime, "cboEndTime");
			this.cboEndTime.Name = "cboEndTime";
			// 
			// cboStartTime
			// 
			resources.ApplyResources(this.cboStartTime, "cboStartTime");
			this.cboStartTime.Name = "cboStartTime";
			// 
			// dtpEndTime
			// 
			this.dtpEndTime.DateButtons.Add(new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton());
			this.dtpEndTime.Format = "ddd MM/d/yyyy";
			resources.ApplyResources(this.dtpEndTime, "dtpEndTime");
			this.dtpEndTime.Name = "dtpEndTime";
			this.dtpEndTime.NonAutoSizeHeight = 21;
			// 
			// dtpStartTime
			// 
			this.dtpStartTime.DateButtons.Add(new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton());
			this.dtpStartTime.Format = "ddd MM/d/yyyy";
			resources.ApplyResources(this.dtpStartTime, "dtpStartTime");
			this.dtpStartTime.Name = "dtpStartTime";
			this.dtpStartTime.NonAutoSizeHeight = 21;
			// 
			// lblEndTime
			// 
			resources.ApplyResources(this.lblEndTime, "lblEndTime");
			this.lblEndTime.BackColorInternal = System.Drawing.Color.Transparent;
			this.lblEndTime.Name = "lblEndTime";
			// 
			// lblStartTime
			// 
			resources.ApplyResources(this.lblStartTime, "lblStartTime");
			this.lblStartTime.BackColorInternal = System.Drawing.Color.Transparent;
			this.lblStartTime.Name = "lblStartTime";
			// 
			// lblSeparator1
			// 
			resources.ApplyResources(this.lblSeparator1, "lblSeparator1");
			appearance2.BackColor = System.Drawing.SystemColors.ControlDark;
			this.lblSeparator1.Appearance = appearance2;
			this.lblSeparator1.Name = "lblSeparator1";
			// 
			// cboLocation
			// 
			resources.ApplyResources(this.cboLocation, "cboLocation");
			this.cboLocation.Name = "cboLocation";
			// 
			// txtSubject
			// 
			resources.ApplyResources(this.txtSubject, "txtSubject");
			this.txtSubject.Name = "txtSubject";
			// 
			// lblLocation
			// 
			resources.ApplyResources(this.lblLocation, "lblLocation");
			this.lblLocation.BackColorInternal = System.Drawing.Color.Transparent;
			this.lblLocation.Name = "lblLocation";
			// 
			// lblSubject
			// 
			resources.ApplyResources(this.lblSubject, "lblSubject");
			this.lblSubject.BackColorInternal = System.Drawing.Color.Transparent;
			this.lblSubject.Name = "lblSubject";
			// 
			// lblStatus
			// 
			resources.ApplyResources(this.lblStatus, "lblStatus");
			appearance3.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(144)))), ((int)(((byte)(153)))), ((int)(((byte)(174)))));
			appearance3.BorderColor = System.Drawing.SystemColors.ControlDark;
			appearance3.ForeColor = System.Drawing.SystemColors.HighlightText;
			resources.ApplyResources(appearance3, "appearance3");
			this.lblStatus.Appearance = appearance3;
			this.lblStatus.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid;
			this.lblStatus.Name = "lblStatus";
			this.lblStatus.WrapText = false;
			// 
			// pnlScheduling
			// 
			this.pnlScheduling.Controls.Add(this.lvwScheduling);
			resources.ApplyResources(this.pnlScheduling, "pnlScheduling");
			this.pnlScheduling.Name = "pnlScheduling";
			// 
			// lvwScheduling
			// 
			resources.ApplyResources(this.lvwScheduling, "lvwScheduling");
			this.lvwScheduling.Name = "lvwScheduling";
			// 
			// ultraSpellChecker1
			// 
			this.ultraSpellChecker1.ContainingControl = this;
			// 
			// ultraToolbarsManager1
			// 
			this.ultraToolbarsManager1.DesignerFlags = 1;
			this.ultraToolbarsManager1.DockWithinContainer = this;
			this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
			optionSetAppointmentCategory.AllowAllUp = false;
			optionSetView.AllowAllUp = false;
			this.ultraToolbarsManager1.OptionSets.Add(optionSetAppointmentCategory);
			this.ultraToolbarsManager1.OptionSets.Add(optionSetView);
			// 
			// ultraToolbarsManager1.Ribbon
			// 
			this.ultraToolbarsManager1.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool1});
			this.ultraToolbarsManager1.Ribbon.Visible = true;
			this.ultraToolbarsManager1.ShowFullMenusDelay = 500;
			appearance4.Image = ((object)(resources.GetObject("appearance4.Image")));
			buttonTool2.SharedPropsInternal.AppearancesSmall.Appearance = appearance4;
			resources.ApplyResources(buttonTool2.SharedPropsInternal, "buttonTool2.SharedPropsInternal");
			buttonTool2.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool1.OptionSetKey = "View";
			appearance5.Image = ((object)(resources.GetObject("appearance5.Image")));
			stateButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = appearance5;
			resources.ApplyResources(stateButtonTool1.SharedPropsInternal, "stateButtonTool1.SharedPropsInternal");
			stateButtonTool1.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool2.OptionSetKey = "View";
			appearance6.Image = ((object)(resources.GetObject("appearance6.Image")));
			stateButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = appearance6;
			resources.ApplyResources(stateButtonTool2.SharedPropsInternal, "stateButtonTool2.SharedPropsInternal");
			stateButtonTool2.ForceApplyResources = "SharedPropsInternal";
			appearance7.Image = ((object)(resources.GetObject("appearance7.Image")));
			buttonTool3.SharedPropsInternal.AppearancesLarge.Appearance = appearance7;
			appearance8.Image = ((object)(resources.GetObject("appearance8.Image")));
			buttonTool3.SharedPropsInternal.AppearancesSmall.Appearance = appearance8;
			resources.ApplyResources(buttonTool3.SharedPropsInternal, "buttonTool3.SharedPropsInternal");
			buttonTool3.ForceApplyResources = "SharedPropsInternal";
			appearance9.Image = ((object)(resources.GetObject("appearance9.Image")));
			stateButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = appearance9;
			appearance10.Image = ((object)(resources.GetObject("appearance10.Image")));
			stateButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = appearance10;
			resources.ApplyResources(stateButtonTool3.SharedPropsInternal, "stateButtonTool3.SharedPropsInternal");
			stateButtonTool3.ForceApplyResources = "SharedPropsInternal";
			appearance11.Image = ((object)(resources.GetObject("appearance11.Image")));
			buttonTool4.SharedPropsInternal.AppearancesSmall.Appearance = appearance11;
			resources.ApplyResources(buttonTool4.SharedPropsInternal, "buttonTool4.SharedPropsInternal");
			buttonTool4.ForceApplyResources = "SharedPropsInternal";
			appearance12.Image = ((object)(resources.GetObject("appearance12.Image")));
			comboBoxTool1.SharedPropsInternal.AppearancesLarge.Appearance = appearance12;
			appearance13.Image = ((object)(resources.GetObject("appearance13.Image")));
			comboBoxTool1.SharedPropsInternal.AppearancesSmall.Appearance = appearance13;
			resources.ApplyResources(comboBoxTool1.SharedPropsInternal, "comboBoxTool1.SharedPropsInternal");
			comboBoxTool1.ValueList = valueListReminder;
			comboBoxTool1.ForceApplyResources = "SharedPropsInternal";
			appearance14.Image = ((object)(resources.GetObject("appearance14.Image")));
			popupMenuTool1.SharedPropsInternal.AppearancesLarge.Appearance = appearance14;
			appearance15.Image = ((object)(resources.GetObject("appearance15.Image")));
			popupMenuTool1.SharedPropsInternal.AppearancesSmall.Appearance = appearance15;
			resources.ApplyResources(popupMenuTool1.SharedPropsInternal, "popupMenuTool1.SharedPropsInternal");
			popupMenuTool1.ForceApplyResources = "SharedPropsInternal";
			appearance16.Image = ((object)(resources.GetObject("appearance16.Image")));
			buttonTool5.SharedPropsInternal.AppearancesSmall.Appearance = appearance16;
			resources.ApplyResources(buttonTool5.SharedPropsInternal, "buttonTool5.SharedPropsInternal");
			buttonTool5.ForceApplyResources = "SharedPropsInternal";
			appearance17.Image = ((object)(resources.GetObject("appearance17.Image")));
			buttonTool6.SharedPropsInternal.AppearancesSmall.Appearance = appearance17;
			resources.ApplyResources(buttonTool6.SharedPropsInternal, "buttonTool6.SharedPropsInternal");
			buttonTool6.ForceApplyResources = "SharedPropsInternal";
			appearance18.Image = ((object)(resources.GetObject("appearance18.Image")));
			buttonTool7.SharedPropsInternal.AppearancesSmall.Appearance = appearance18;
			resources.ApplyResources(buttonTool7.SharedPropsInternal, "buttonTool7.SharedPropsInternal");
			buttonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlIns;
			buttonTool7.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool4.OptionSetKey = "AppointmentCategory";
			appearance19.Image = ((object)(resources.GetObject("appearance19.Image")));
			stateButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = appearance19;
			resources.ApplyResources(stateButtonTool4.SharedPropsInternal, "stateButtonTool4.SharedPropsInternal");
			stateButtonTool4.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool5.OptionSetKey = "AppointmentCategory";
			appearance20.Image = ((object)(resources.GetObject("appearance20.Image")));
			stateButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = appearance20;
			resources.ApplyResources(stateButtonTool5.SharedPropsInternal, "stateButtonTool5.SharedPropsInternal");
			stateButtonTool5.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool6.OptionSetKey = "AppointmentCategory";
			appearance21.Image = ((object)(resources.GetObject("appearance21.Image")));
			stateButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = appearance21;
			resources.ApplyResources(stateButtonTool6.SharedPropsInternal, "stateButtonTool6.SharedPropsInternal");
			stateButtonTool6.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool7.OptionSetKey = "AppointmentCategory";
			appearance22.Image = ((object)(resources.GetObject("appearance22.Image")));
			stateButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = appearance22;
			resources.ApplyResources(stateButtonTool7.SharedPropsInternal, "stateButtonTool7.SharedPropsInternal");
			stateButtonTool7.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool8.OptionSetKey = "AppointmentCategory";
			appearance23.Image = ((object)(resources.GetObject("appearance23.Image")));
			stateButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = appearance23;
			resources.ApplyResources(stateButtonTool8.SharedPropsInternal, "stateButtonTool8.SharedPropsInternal");
			stateButtonTool8.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool9.OptionSetKey = "AppointmentCategory";
			appearance24.Image = ((object)(resources.GetObject("appearance24.Image")));
			stateButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = appearance24;
			resources.ApplyResources(stateButtonTool9.SharedPropsInternal, "stateButtonTool9.SharedPropsInternal");
			stateButtonTool9.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool10.OptionSetKey = "AppointmentCategory";
			appearance25.Image = ((object)(resources.GetObject("appearance25.Image")));
			stateButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = appearance25;
			resources.ApplyResources(stateButtonTool10.SharedPropsInternal, "stateButtonTool10.SharedPropsInternal");
			stateButtonTool10.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(labelTool1.SharedPropsInternal, "labelTool1.SharedPropsInternal");
			labelTool1.ForceApplyResources = "SharedPropsInternal";
			this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool2,
            stateButtonTool1,
            stateButtonTool2,
            buttonTool3,
            stateButtonTool3,
            buttonTool4,
            comboBoxTool1,
            popupMenuTool1,
            buttonTool5,
            buttonTool6,
            buttonTool7,
            stateButtonTool4,
            stateButtonTool5,
            stateButtonTool6,
            stateButtonTool7,
            stateButtonTool8,
            stateButtonTool9,
            stateButtonTool10,
            labelTool1});
			// 
			// _AppointmentDialog2007_Toolbars_Dock_Area_Left
			// 
			this._AppointmentDialog2007_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
			this._AppointmentDialog2007_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._AppointmentDialog2007_Toolbars_Dock_Area_Left, "_AppointmentDialog2007_Toolbars_Dock_Area_Left");
			this._AppointmentDialog2007_Toolbars_Dock_Area_Left.Name = "_AppointmentDialog2007_Toolbars_Dock_Area_Left";
			this._AppointmentDialog2007_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _AppointmentDialog2007_Toolbars_Dock_Area_Right
			// 
			this._AppointmentDialog2007_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
			this._AppointmentDialog2007_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._AppointmentDialog2007_Toolbars_Dock_Area_Right, "_AppointmentDialog2007_Toolbars_Dock_Area_Right");
			this._AppointmentDialog2007_Toolbars_Dock_Area_Right.Name = "_AppointmentDialog2007_Toolbars_Dock_Area_Right";
			this._AppointmentDialog2007_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _AppointmentDialog2007_Toolbars_Dock_Area_Top
			// 
			this._AppointmentDialog2007_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
			this._AppointmentDialog2007_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._AppointmentDialog2007_Toolbars_Dock_Area_Top, "_AppointmentDialog2007_Toolbars_Dock_Area_Top");
			this._AppointmentDialog2007_Toolbars_Dock_Area_Top.Name = "_AppointmentDialog2007_Toolbars_Dock_Area_Top";
			this._AppointmentDialog2007_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _AppointmentDialog2007_Toolbars_Dock_Area_Bottom
			// 
			this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
			this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom, "_AppointmentDialog2007_Toolbars_Dock_Area_Bottom");
			this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.Name = "_AppointmentDialog2007_Toolbars_Dock_Area_Bottom";
			this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// AppointmentDialog2007
			// 
			resources.ApplyResources(this, "$this");
			this.CancelButton = this.cmdClose;
			this.Controls.Add(this.frmAppointmentDialog_Fill_Panel);
			this.Controls.Add(this._AppointmentDialog2007_Toolbars_Dock_Area_Left);
			this.Controls.Add(this._AppointmentDialog2007_Toolbars_Dock_Area_Right);
			this.Controls.Add(this._AppointmentDialog2007_Toolbars_Dock_Area_Bottom);
			this.Controls.Add(this._AppointmentDialog2007_Toolbars_Dock_Area_Top);
			this.Name = "AppointmentDialog2007";
			this.frmAppointmentDialog_Fill_Panel.ResumeLayout(false);
			this.pnlAppointment.ResumeLayout(false);
			this.pnlAppointment.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.cboTimeZoneEnd)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboTimeZoneStart)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.txtDescription)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.chkAllDayEvent)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboEndTime)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboStartTime)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.dtpEndTime)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.dtpStartTime)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboLocation)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.txtSubject)).EndInit();
			this.pnlScheduling.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.lvwScheduling)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraSpellChecker1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		#region Event Handlers

		private void frmAppointmentDialog_Fill_Panel_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
		}
		#endregion //Event Handlers
	}
		
	#endregion //class AppointmentDialog2007
}
