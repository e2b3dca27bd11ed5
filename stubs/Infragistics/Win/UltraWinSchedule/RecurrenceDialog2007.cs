// Stand-in for the vendor control library (not its code): edits the recurrence of an appointment (a plain dialog: the pattern's description, OK, Cancel, Remove Recurrence).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public class RecurrenceDialog2007 : Form
	{
		private readonly TextBox description = new TextBox { Dock = DockStyle.Top };

		public RecurrenceDialog2007(Appointment appointment, AppointmentRecurrence recurrence, bool showRecurrence, bool hasRecurrence, bool hasVariances)
		{
			this.Text = "Appointment Recurrence";
			this.Recurrence = recurrence;
			this.Result = RecurrenceDialogResult.Cancel;
			this.description.Text = recurrence.Description;
			FlowLayoutPanel buttons = new FlowLayoutPanel { Dock = DockStyle.Fill };
			buttons.Controls.Add(this.CreateButton("OK", RecurrenceDialogResult.OK));
			buttons.Controls.Add(this.CreateButton("Cancel", RecurrenceDialogResult.Cancel));
			Button remove = this.CreateButton("Remove Recurrence", RecurrenceDialogResult.RemoveRecurrence);
			remove.Enabled = hasRecurrence;
			buttons.Controls.Add(remove);
			this.Controls.Add(buttons);
			this.Controls.Add(this.description);
			this.ClientSize = new System.Drawing.Size(420, 70);
		}

		public RecurrenceDialogResult Result { get; private set; }

		/// <summary>The recurrence edited (its description is the text entered when the dialog is closed with OK).</summary>
		public AppointmentRecurrence Recurrence { get; private set; }

		private Button CreateButton(string text, RecurrenceDialogResult result)
		{
			Button button = new Button { Text = text, AutoSize = true };
			button.Click += (sender, e) =>
			{
				this.Result = result;
				if (result == RecurrenceDialogResult.OK)
					this.Recurrence.Description = this.description.Text;
				this.Close();
			};
			return button;
		}
	}
}
