// Stand-in for the vendor control library (not its code): edits the recurrence of an appointment (a plain dialog: the pattern's description, Save, Cancel, Remove Recurrence).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public class RecurrenceDialog2003 : Form
	{
		private readonly TextBox description = new TextBox { Dock = DockStyle.Top, Name = "description" };

		public RecurrenceDialog2003(Appointment appointment, AppointmentRecurrence recurrence, bool allowNoEndDate, bool isExistingRecurrence, bool hasVariances)
		{
			this.Text = "Appointment Recurrence";
			this.Recurrence = recurrence;
			this.Result = RecurrenceDialogResult.Cancel;
			this.description.Text = recurrence.Description;
			FlowLayoutPanel buttons = new FlowLayoutPanel { Dock = DockStyle.Fill };
			buttons.Controls.Add(this.CreateButton("Save", RecurrenceDialogResult.Save));
			buttons.Controls.Add(this.CreateButton("Cancel", RecurrenceDialogResult.Cancel));
			Button remove = this.CreateButton("Remove Recurrence", RecurrenceDialogResult.RemoveRecurrence);
			remove.Enabled = isExistingRecurrence;
			buttons.Controls.Add(remove);
			this.Controls.Add(buttons);
			this.Controls.Add(this.description);
			this.ClientSize = new System.Drawing.Size(420, 70);
		}

		public RecurrenceDialogResult Result { get; private set; }

		/// <summary>The recurrence edited (its description is the text entered when the dialog is closed with Save).</summary>
		public AppointmentRecurrence Recurrence { get; private set; }

		private Button CreateButton(string text, RecurrenceDialogResult result)
		{
			Button button = new Button { Text = text, AutoSize = true, Name = text.Replace(" ", "") };
			button.Click += (sender, e) =>
			{
				this.Result = result;
				if (result == RecurrenceDialogResult.Save)
					this.Recurrence.Description = this.description.Text;
				this.Close();
			};
			return button;
		}
	}
}
