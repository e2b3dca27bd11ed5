using System;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.Samples
{
    /// <summary>
    /// This sample demonstrates how to use UltraDesktopAlert and UltraDayView to display a custom
    /// window in response to an appointment reminder notification.
    /// </summary>
    public partial class frmMain : System.Windows.Forms.Form
    {
        #region Private Data
        /// <summary>
        /// One helper per owner; each shows alerts only for its own owner's appointments.
        /// </summary>
        private AppointmentReminderDesktopAlert ownerBillDesktopAlert;
        private AppointmentReminderDesktopAlert ownerTedDesktopAlert;
        #endregion Private Data

        #region Constructor
        public frmMain()
        {
            InitializeComponent();
        }
        #endregion Constructor

        #region Properties
        /// <summary>
        /// Lets the helpers add their UltraDesktopAlert to the designer container, so it is
        /// disposed with the form.
        /// </summary>
        internal System.ComponentModel.IContainer Components
        {
            get
            {
                return components;
            }
        }
        #endregion Properties

        #region Event handlers
        private void Form1_Load(object sender, EventArgs e)
        {
            InitializeUI();
        }
        #endregion Event handlers

        #region Methods
        /// <summary>
        /// Initialize the UI
        /// </summary>
        private void InitializeUI()
        {
            // Built first because both helpers take the same popup menu.
            PopupMenuTool popupMenuTool = this.InitializeToolbarsManager();
            // Hidden so the owner-grouped day view shows only the owners added below.
            this.ultraCalendarInfo1.Owners.UnassignedOwner.Visible = false;

            //Add owners to calendar
            Owner ownerBill = this.ultraCalendarInfo1.Owners.Add( "Bill", "Bill S. Preston, Esq." );
            ownerBill.EmailAddress = "owner1@mail.example";

            Owner ownerTed = this.ultraCalendarInfo1.Owners.Add( "Ted", "Ted Logan" );
            ownerTed.EmailAddress = "owner2@mail.example";

            //Group Calendar by owner to make it easier to see
            ultraDayView1.GroupingStyle = DayViewGroupingStyle.OwnerWithinDate;

            //Create helper objects
            ownerBillDesktopAlert = new AppointmentReminderDesktopAlert( ownerBill, ultraCalendarLook1, this, popupMenuTool );
            // Both helpers share the popup menu and look. The menu's Tag records which alert
            // window opened it.
            ownerTedDesktopAlert = new AppointmentReminderDesktopAlert( ownerTed, ultraCalendarLook1, this, popupMenuTool );

            //Add an appointment for Bill
            Appointment appointment = new Appointment(DateTime.Now.AddMinutes(-1), DateTime.Now.AddMinutes(30));
            appointment.Subject = "Bill's Most Excellent Appointment";
            appointment.Description = "This is to remind Bill that the San Dimas Battle of the Bands is coming up soon, so don't forget to hone your most excellent guitar playing chops!";
            appointment.Owner = ownerBill;
            // With no lead time and a start already one minute past, the reminder is due at once.
            appointment.Reminder.DisplayInterval = 0;
            appointment.Reminder.Enabled = true;

            // Added only after both helpers exist, so their reminder handler is attached when the
            // check fires.
            ultraCalendarInfo1.Appointments.Add(appointment);
            // Normally, the CheckAppointmentReminders() method is called in response to an appointment 
            // being added to the calendar. This call was added to ensure that the reminder will fire,
            // since the run-time check to handle it had already occured.
            ultraCalendarInfo1.CheckAppointmentReminders();
        }

        /// <summary>
        /// Initializes a <see cref="PopupMenuTool"/> that will be associated with the <see cref="AppointmentReminderDesktopAlert"/>'s <see cref="UltraDesktopAlert"/>'s dropdown <see cref="UltraDesktopAlertButton"/>.
        /// The created tool adds buttons and small images as needed. The button captions are localized form the resource file.
        /// </summary>
        /// <returns>The initialized <see cref="PopupMenuTool"/>.</returns>
        private PopupMenuTool InitializeToolbarsManager()
        {
            this.ultraToolbarsManager1.Style = ToolbarStyle.Office2007;

            // The same singleton the helpers use, so icons load once.
            IconManager iconManager = IconManager.GetInstance( this );

            //Create a few tools
            ButtonTool deleteButtonTool = new ButtonTool( "delete" );
            deleteButtonTool.SharedProps.ToolTipText = Properties.Resources.DeleteTooltip;
            deleteButtonTool.SharedProps.Caption = deleteButtonTool.SharedProps.ToolTipText;
            deleteButtonTool.SharedProps.AppearancesSmall.Appearance.Image = iconManager.GetBitmap( IconName.Delete_16 );

            ButtonTool findButtonTool = new ButtonTool( "find" );
            findButtonTool.SharedProps.ToolTipText = Properties.Resources.FindTooltip;
            findButtonTool.SharedProps.Caption = findButtonTool.SharedProps.ToolTipText;
            findButtonTool.SharedProps.AppearancesSmall.Appearance.Image = iconManager.GetBitmap( IconName.Find_16 );

            ButtonTool mailButtonTool = new ButtonTool( "mail" );
            mailButtonTool.SharedProps.ToolTipText = Properties.Resources.MailTooltip;
            mailButtonTool.SharedProps.Caption = mailButtonTool.SharedProps.ToolTipText;
            mailButtonTool.SharedProps.AppearancesSmall.Appearance.Image = iconManager.GetBitmap( IconName.Mail_16 );

            ButtonTool noteButtonTool = new ButtonTool( "note" );
            noteButtonTool.SharedProps.ToolTipText = Properties.Resources.NoteTooltip;
            // Unlike the other tools, the note caption comes from its own resource rather than the
            // tooltip.
            noteButtonTool.SharedProps.Caption = Properties.Resources.AddNote;
            noteButtonTool.SharedProps.AppearancesSmall.Appearance.Image = iconManager.GetBitmap( IconName.Note_16 );

            // Create a popup menu
            PopupMenuTool popupMenuTool = new PopupMenuTool( "popupMenuTool" );
            // Tools must be in the manager's collection before AddToolRange can refer to them by
            // key. The keys must match the cases in ButtonClickHelper.
            this.ultraToolbarsManager1.Tools.AddRange( new ToolBase[] { deleteButtonTool, findButtonTool, mailButtonTool, noteButtonTool} );
            this.ultraToolbarsManager1.Tools.Add( popupMenuTool );

            // Add an instance of each button tool to the popup menu
            popupMenuTool.Tools.AddToolRange( new string[] { "delete", "find", "mail", "note" } );
            
            return popupMenuTool;
        }
        #endregion Methods

        #region Base class overrides
        protected override void Dispose( bool disposing )
        {
            if ( disposing && ( components != null ) )
            {
                components.Dispose();
            }

            if ( disposing )
            {
                // Each helper detaches its calendar, alert and toolbar handlers and releases its
                // sound stream.
                if ( this.ownerBillDesktopAlert != null )
                {
                    ( (IDisposable)this.ownerBillDesktopAlert ).Dispose();
                    this.ownerBillDesktopAlert = null;
                }

                if ( this.ownerTedDesktopAlert != null )
                {
                    ( (IDisposable)this.ownerTedDesktopAlert ).Dispose();
                    this.ownerTedDesktopAlert = null;
                }
            }
            
            base.Dispose( disposing );
        }
        #endregion Base class overrides
    }
}
