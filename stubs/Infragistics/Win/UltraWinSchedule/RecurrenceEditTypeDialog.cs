// Stand-in for the vendor control library (not its code): asks whether to open or delete one occurrence or the whole series of a recurring appointment (a plain dialog with three buttons).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public class RecurrenceEditTypeDialog : Form
	{
		public RecurrenceEditTypeDialog(Appointment appointment, RecurrenceEditTypeDialogType dialogType)
		{
			this.Text = appointment.Subject;
			this.Result = RecurrenceEditTypeDialogResult.Cancel;
			FlowLayoutPanel buttons = new FlowLayoutPanel { Dock = DockStyle.Fill };
			string verb = dialogType == RecurrenceEditTypeDialogType.Delete ? "Delete" : "Open";
			buttons.Controls.Add(this.CreateButton(verb + " this occurrence", RecurrenceEditTypeDialogResult.Occurrence));
			buttons.Controls.Add(this.CreateButton(verb + " the series", RecurrenceEditTypeDialogResult.Series));
			buttons.Controls.Add(this.CreateButton("Cancel", RecurrenceEditTypeDialogResult.Cancel));
			this.Controls.Add(buttons);
			this.ClientSize = new System.Drawing.Size(420, 60);
		}

		public RecurrenceEditTypeDialogResult Result { get; private set; }

		private Button CreateButton(string text, RecurrenceEditTypeDialogResult result)
		{
			Button button = new Button { Text = text, AutoSize = true };
			button.Click += (sender, e) =>
			{
				this.Result = result;
				this.Close();
			};
			return button;
		}
	}
}
