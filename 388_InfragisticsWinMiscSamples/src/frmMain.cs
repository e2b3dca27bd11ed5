using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;

namespace Infragistics.Win.Misc.Samples
{
	/// <summary>
	/// The sample's main form (the C# copy of the VB twin 121's): a panel for each doctor of the
	/// medical data, showing the doctor's appointments on the date picked above them.
	/// </summary>
	public class frmMain : Form
	{
		private readonly MedicalData _data = new MedicalData();
		private readonly DateTimePicker datePicker = new DateTimePicker();
		private readonly FlowLayoutPanel doctorPanels = new FlowLayoutPanel();

		public frmMain()
		{
			this.Text = Properties.Resources.frmMain_Text;
			this.ClientSize = new Size(4 * (DoctorPanel.MinSize.Width + 8) + 30, 460);
			this.datePicker.Dock = DockStyle.Top;
			this.doctorPanels.Dock = DockStyle.Fill;
			this.doctorPanels.AutoScroll = true;
			this.Controls.Add(this.doctorPanels);
			this.Controls.Add(this.datePicker);

			// Reading the appointments makes the day's bookings, which each doctor then holds.
			BindingList<MedicalAppointment> appointments = _data.MedicalAppointments;
			Outlook2007ColorScheme colorScheme = new Outlook2007ColorScheme();
			foreach (Doctor doc in _data.Doctors)
				this.doctorPanels.Controls.Add(new DoctorPanel(doc, colorScheme) { Name = doc.Key });
			this.datePicker.Value = _data.CurrentDate;
			this.datePicker.ValueChanged += this.datePicker_ValueChanged;
		}

		[STAThread]
		static void Main()
		{
			Application.EnableVisualStyles();
			Application.Run(new frmMain());
		}

		/// <summary>The medical data the panels show.</summary>
		public MedicalData Data
		{
			get { return _data; }
		}

		/// <summary>A new date makes new appointments; each panel shows its doctor's.</summary>
		private void datePicker_ValueChanged(object sender, EventArgs e)
		{
			_data.CurrentDate = this.datePicker.Value.Date;
			foreach (DoctorPanel panel in this.doctorPanels.Controls)
				panel.Reinitialize();
		}
	}
}
