// Stand-in for the vendor control library (not its code): what the plain recurrence dialogs (2003 and 2007 look) share: the pattern's description, the accepting button, Cancel and Remove Recurrence.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public abstract class RecurrenceDialogBase : Form
	{
		private readonly TextBox description = new TextBox { Dock = DockStyle.Top, Name = "description" };
		private readonly RecurrenceDialogResult acceptResult;

		protected RecurrenceDialogBase(AppointmentRecurrence recurrence, string acceptText, RecurrenceDialogResult acceptResult, bool canRemove)
		{
			this.Text = "Appointment Recurrence";
			this.Recurrence = recurrence;
			this.Result = RecurrenceDialogResult.Cancel;
			this.acceptResult = acceptResult;
			this.description.Text = recurrence.Description;
			FlowLayoutPanel buttons = new FlowLayoutPanel { Dock = DockStyle.Fill };
			buttons.Controls.Add(this.CreateButton(acceptText, acceptResult));
			buttons.Controls.Add(this.CreateButton("Cancel", RecurrenceDialogResult.Cancel));
			Button remove = this.CreateButton("Remove Recurrence", RecurrenceDialogResult.RemoveRecurrence);
			remove.Enabled = canRemove;
			buttons.Controls.Add(remove);
			this.Controls.Add(buttons);
			this.Controls.Add(this.description);
			this.ClientSize = new System.Drawing.Size(420, 70);
		}

		public RecurrenceDialogResult Result { get; private set; }

		/// <summary>The recurrence edited (its description is the text entered when the dialog is closed with the accepting button).</summary>
		public AppointmentRecurrence Recurrence { get; private set; }

		private Button CreateButton(string text, RecurrenceDialogResult result)
		{
			Button button = new Button { Text = text, AutoSize = true, Name = text.Replace(" ", "") };
			button.Click += (sender, e) =>
			{
				this.Result = result;
				if (result == this.acceptResult)
					this.Recurrence.Description = this.description.Text;
				this.Close();
			};
			return button;
		}
	}
}
