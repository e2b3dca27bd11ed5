/*
 * Windows Forms test window that hosts an Office 2007-styled day view and swaps its built-in
 * appointment dialog for AppointmentDialog2007. Main loads a style library before creating the
 * form. InitializeComponent links the day view to the shared calendar info and look objects and
 * hooks the dialog event. The Load handler colors the description label from the look's default
 * color scheme, fills its text from resources and adds one sample appointment.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Resources;
using System.Windows.Forms;

using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.Misc;
using Infragistics.Win.AppStyling;
using Infragistics.StyleLibrary;


namespace AppointmentDialog2007_CS
{
    public class frmTestApp : Form
    {
        // The UltraDayView used in the application.
        UltraDayView ultraDayView1;
        // The UltraCalendarInfo
        UltraCalendarInfo ultraCalendarInfo1;
        // the UltraCalendarLooK.
        UltraCalendarLook ultraCalendarLook1;

        // Misc UI elements.
        private Splitter splitter1;
        private Panel panel1;

        // Label containing a description of the sample.
        private UltraLabel lblDescription;

		/// <summary>
		/// Owns the calendar info and look components created with it, so disposing it releases
		/// them too.
		/// </summary>
		private System.ComponentModel.IContainer components;

		public frmTestApp()
		{
			InitializeComponent();
		}

		protected override void Dispose( bool disposing )
	    {
		    // Components are released only on an explicit Dispose, not during finalization.
		    if( disposing )
			{
			    if (components != null) 
				{
					components.Dispose();
				}
			}
		    base.Dispose( disposing );
		}

		#region Windows Form Designer generated code

		private void InitializeComponent() 
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmTestApp));
			this.ultraDayView1 = new Infragistics.Win.UltraWinSchedule.UltraDayView();
			this.ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
			this.ultraCalendarLook1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarLook(this.components);
			this.splitter1 = new System.Windows.Forms.Splitter();
			this.panel1 = new System.Windows.Forms.Panel();
			this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
			((System.ComponentModel.ISupportInitialize)(this.ultraDayView1)).BeginInit();
			this.panel1.SuspendLayout();
			this.SuspendLayout();
			// 
			// ultraDayView1
			// 
			this.ultraDayView1.CalendarInfo = this.ultraCalendarInfo1;
			this.ultraDayView1.CalendarLook = this.ultraCalendarLook1;
			resources.ApplyResources(this.ultraDayView1, "ultraDayView1");
			this.ultraDayView1.Name = "ultraDayView1";
			// 
			// ultraCalendarInfo1
			// 
			this.ultraCalendarInfo1.BeforeDisplayAppointmentDialog += new Infragistics.Win.UltraWinSchedule.DisplayAppointmentDialogEventHandler(this.ultraCalendarInfo1_BeforeDisplayAppointmentDialog);
			// 
			// ultraCalendarLook1
			// 
			this.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007;
			// 
			// splitter1
			// 
			resources.ApplyResources(this.splitter1, "splitter1");
			this.splitter1.Name = "splitter1";
			this.splitter1.TabStop = false;
			// 
			// panel1
			// 
			this.panel1.Controls.Add(this.lblDescription);
			resources.ApplyResources(this.panel1, "panel1");
			this.panel1.Name = "panel1";
			// 
			// lblDescription
			// 
			resources.ApplyResources(this.lblDescription, "lblDescription");
			this.lblDescription.Name = "lblDescription";
			// 
			// frmTestApp
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.panel1);
			this.Controls.Add(this.splitter1);
			this.Controls.Add(this.ultraDayView1);
			this.Name = "frmTestApp";
			this.Load += new System.EventHandler(this.TestApp_Load);
			((System.ComponentModel.ISupportInitialize)(this.ultraDayView1)).EndInit();
			this.panel1.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion

        /// <summary>
        /// Cancelling first keeps the control from opening its own dialog; the replacement receives
        /// the appointment plus this form's calendar info and look objects.
        /// </summary>
        private void ultraCalendarInfo1_BeforeDisplayAppointmentDialog(object sender, DisplayAppointmentDialogEventArgs e)
        {
            // Stop the control from displaying its appointment dialog.
            e.Cancel = true;

            // Display our appointment dialog.
            if (e.Cancel == true)
            {
                AppointmentDialog2007 dialog = new AppointmentDialog2007();

                dialog.Show(e.Appointment, this.ultraCalendarInfo1, this.ultraCalendarLook1);
            }
        }

        private void TestApp_Load(object sender, EventArgs e)
        {
            // The base name must match the embedded resource name, or the GetString calls below
            // cannot find their keys.
            ResourceManager resourceManager = new ResourceManager("AppointmentDialog2007_CS.TestAppResources", System.Reflection.Assembly.GetExecutingAssembly());

            // Apply custom formatting to the 'lblDescription' label.
            AppearanceBase appBase = lblDescription.Appearance;

            // Attempt to use the same color scheme as the UltraDayView.
            Outlook2007ColorScheme colorScheme = ultraCalendarLook1.Outlook2007ColorSchemes.DefaultScheme;

            this.splitter1.BackColor = colorScheme.SelectedTimeSlotBackColor;
            appBase.BackColor = colorScheme.HeaderBackColor;
            appBase.BackColor2 = colorScheme.HeaderBackColor2;
            appBase.BorderColor = colorScheme.BaseColor;
            // The label text uses the same color as the splitter's background.
            appBase.ForeColor = colorScheme.SelectedTimeSlotBackColor;
            appBase.BackGradientStyle = GradientStyle.Horizontal;
            appBase.TextHAlign = Infragistics.Win.HAlign.Center;

            System.Text.StringBuilder sb = new System.Text.StringBuilder();
            sb.Append(resourceManager.GetString("DescriptionPart1"));
            sb.Append(System.Environment.NewLine);
            sb.Append(System.Environment.NewLine);
            sb.Append(resourceManager.GetString("DescriptionPart2"));
            this.lblDescription.Text = sb.ToString();

            // For example, today at 09:00 to today at 10:00, titled from the "Appointment"
            // resource string.
            this.ultraCalendarInfo1.Appointments.Add(DateTime.Today.AddHours(9), DateTime.Today.AddHours(10), resourceManager.GetString("Appointment"));
            this.ultraCalendarLook1.SelectedAppointmentAppearance.BorderColor = Color.Black;
            this.ultraCalendarInfo1.AllowRecurringAppointments = true;
        }

        [STAThread]
        static void Main()
        {
            GetStyleLibrary l = new GetStyleLibrary();
            // The style is loaded before the form is constructed, so the form's controls are
            // created with it already in place.
            StyleManager.Load(l.GetIsl());

            Application.Run(new frmTestApp());
        }
    }
}
