using System;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.Misc;
using System.Data;
using TouchEnabledTimeline.Resources.SamplesBrowser;

[assembly: System.Reflection.AssemblyVersion("20.2.20202.6")]
namespace TouchEnabledTimeline
{
	// Sample Type of the UI : Forms
	// Sample Template Type  : NormalUI
	// Sample Group          : Touch
	// Sample Name           : TouchEnabledTimeline
	public partial class TouchEnabledTimeline : System.Windows.Forms.Form
	{	
		public TouchEnabledTimeline()
		{
			InitializeComponent();

			// Setup is deferred to Load so it runs after InitializeComponent has created and wired
			// every control.
			this.Load += new System.EventHandler(Form1Load);
		}

		private void Form1Load(object sender, EventArgs e)
		{
			InitializeForm();
	
			DisplayTimeSlots();
			DataBinding();

			// tweak some of the timeline panel settings to make it looks a little better
			this.ultraTimelineView1.ColumnWidth = 120;
			this.ultraTimelineView1.ColumnSizing = TimelineViewColumnSizing.ScaleToFillEqualSizing;
			this.ultraTimelineView1.OwnerSizing = TimelineViewOwnerSizing.VariableHeight;
			this.ultraTimelineView1.OwnerHeaderTextOrientation = TextOrientationInfo.Horizontal;
			
			// receive Click notification
			this.btnEnableTouch.Click += this.BtnEnableTouchClick;
		}

		private void BtnEnableTouchClick(object sender, EventArgs e)
		{
			// This toggles touch mode, so each click flips the state.
			this.ultraTouchProvider1.Enabled = !this.ultraTouchProvider1.Enabled;
			// The caption names the action the next click performs: "disable" while touch is on,
			// "enable" while it is off.
			this.btnEnableTouch.Text = this.ultraTouchProvider1.Enabled ? global::TouchEnabledTimeline.Properties.Resources.Button_Disable_Touch : global::TouchEnabledTimeline.Properties.Resources.Button_Enable_Touch;
		}
		
		/// <summary>
		/// Sets the properties on the form and form-level components.
		/// </summary>
		public void InitializeForm()
		{
			// set the caption on the form
			this.ultraFormManager1.FormStyleSettings.Caption = global::TouchEnabledTimeline.Properties.Resources.SampleTitle;

			//load skin specific images
			FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

			// set properties on sampleInfo control.
			this.sampleInfo.SampleDescription = SamplesBrowser.SampleDescription;
			this.sampleInfo.CodeViewerFilePathCS = global::TouchEnabledTimeline.Properties.Resources.CS_CodeViewerFilePath;
			this.sampleInfo.CodeViewerFilePathVB = global::TouchEnabledTimeline.Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = global::TouchEnabledTimeline.Properties.Resources.CodeViewerTitle;
		}

		/// <summary>
		/// Sets the properties of the calendar control to display
		/// cells with 15 minute intervals.
		/// </summary>
		private void DisplayTimeSlots()
		{
			TimeInterval minutes15 = new TimeInterval(15, TimeIntervalUnits.Minutes);
			DateInterval days = new DateInterval(1, DateIntervalUnits.Days);
			DateInterval months = new DateInterval(1, DateIntervalUnits.Months);

			this.ultraTimelineView1.PrimaryInterval = minutes15;
			minutes15.LabelText = global::TouchEnabledTimeline.Properties.Resources.Time_Minutes;
			this.ultraTimelineView1.AdditionalIntervals.Add(days);
			days.LabelText = global::TouchEnabledTimeline.Properties.Resources.Time_Days;
			this.ultraTimelineView1.AdditionalIntervals.Add(months);
			months.LabelText = global::TouchEnabledTimeline.Properties.Resources.Time_Months;
		}

		/// <summary>
		/// Sets the appropriate properties in the calendar so that it knows 
		/// what the relevant fields are in the DataSource. Also
		/// sets the datasource, and the owner header text.
		/// </summary>
		private void DataBinding()
		{
			// The table names looked up below must match those created in GetSampleData; the
			// DataSet indexer returns null for an unknown name.
			DataSet ds = GetSampleData();
			this.ultraCalendarInfo1.Owners.UnassignedOwner.Visible = false; // showing the 'Unassigned' owner looks odd
      
			// map the datatable to the calendar's Appointments property
			this.ultraCalendarInfo1.DataBindingsForAppointments.DataSource = ds.Tables["Appointments"];

			// map the datatable to the calendar's Owners property
			this.ultraCalendarInfo1.DataBindingsForOwners.DataSource = ds.Tables["Owners"];

			// specify the fields in the datatable to Appointment properties
			this.ultraCalendarInfo1.DataBindingsForAppointments.StartDateTimeMember = "StartTime";
			this.ultraCalendarInfo1.DataBindingsForAppointments.EndDateTimeMember = "EndTime";
			this.ultraCalendarInfo1.DataBindingsForAppointments.SubjectMember = "Subject";
			// Appointment OwnerKey values ("Owner1" to "Owner4") must equal the Owners table keys,
			// or the appointment cannot be matched to a visible owner.
			this.ultraCalendarInfo1.DataBindingsForAppointments.OwnerKeyMember = "OwnerKey";
			this.ultraCalendarInfo1.DataBindingsForAppointments.AllDayEventMember = "AllDayEvent";

			// specify the fields in the datatable to Owner properties
			this.ultraCalendarInfo1.DataBindingsForOwners.KeyMember = "OwnerKey";
			this.ultraCalendarInfo1.DataBindingsForOwners.NameMember = "Name";

            this.ultraTimelineView1.CalendarInfo = this.ultraCalendarInfo1;

			this.ultraCalendarLook1.ViewStyle = ViewStyle.Office2007;
			this.ultraTimelineView1.CalendarLook = this.ultraCalendarLook1;
		}

		/// <summary>
		/// Constructs a DataSet with 2 datatables. This app
		/// doesn't have a data source, so we construct one dynamically.
		/// </summary>
		private DataSet GetSampleData()
		{
			DataSet ds = new DataSet();
			
			// Create Appointments table
			DataTable tblAppts = ds.Tables.Add("Appointments");
			// Row arrays below are positional, so their order must follow the column order added
			// here.
			tblAppts.Columns.Add("AppointmentID", typeof(int));
			tblAppts.Columns.Add("StartTime", typeof(DateTime));
			tblAppts.Columns.Add("EndTime", typeof(DateTime));
			tblAppts.Columns.Add("Subject", typeof(string));
			tblAppts.Columns.Add("OwnerKey", typeof(string));
            tblAppts.Columns.Add("AllDayEvent", typeof(bool));
			// The string IDs are converted to the int column type on Rows.Add; a non-numeric
			// string would throw. Times are relative to load time, e.g. at 10:00 appointment 2
			// runs 10:15 to 10:30, filling one 15-minute slot.
			tblAppts.Rows.Add(new object[] { "1", DateTime.Now.AddMinutes(0), DateTime.Now.AddMinutes(30), global::TouchEnabledTimeline.Properties.Resources.Appointment_1_Text, "Owner1", true });
			tblAppts.Rows.Add(new object[] { "2", DateTime.Now.AddMinutes(15), DateTime.Now.AddMinutes(30), global::TouchEnabledTimeline.Properties.Resources.Appointment_2_Text, "Owner2", false });
			tblAppts.Rows.Add(new object[] { "3", DateTime.Now.AddMinutes(15), DateTime.Now.AddMinutes(15), global::TouchEnabledTimeline.Properties.Resources.Appointment_3_Text, "Owner3", false });
			tblAppts.Rows.Add(new object[] { "4", DateTime.Now.AddMinutes(25), DateTime.Now.AddMinutes(45), global::TouchEnabledTimeline.Properties.Resources.Appointment_4_Text, "Owner4", false });

			// Create Owners table
			DataTable tblOwners = ds.Tables.Add("Owners");
			// Owner rows are positional too: ID, display name, then the key the appointments
			// reference.
			tblOwners.Columns.Add("OwnerID", typeof(int));
			tblOwners.Columns.Add("Name", typeof(string));
			tblOwners.Columns.Add("OwnerKey", typeof(string));
			tblOwners.Rows.Add(new object[] { "1", global::TouchEnabledTimeline.Properties.Resources.Owner_1, "Owner1" });
			tblOwners.Rows.Add(new object[] { "2", global::TouchEnabledTimeline.Properties.Resources.Owner_2, "Owner2" });
			tblOwners.Rows.Add(new object[] { "3", global::TouchEnabledTimeline.Properties.Resources.Owner_3, "Owner3" });
			tblOwners.Rows.Add(new object[] { "4", global::TouchEnabledTimeline.Properties.Resources.Owner_4, "Owner4" });
			
			return ds;
		}
	}
}
