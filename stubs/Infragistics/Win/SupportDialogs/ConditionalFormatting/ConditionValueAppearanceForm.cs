// Stand-in for the vendor control library (not its code): the dialog that edits a column's conditional appearances.
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Win.SupportDialogs.ConditionalFormatting
{
	public class ConditionValueAppearanceForm : Form
	{
		/// <summary>Starts from the column's conditions (a new empty set when it has none).</summary>
		public ConditionValueAppearanceForm(UltraGridColumn column)
		{
			this.Text = "Conditional Formatting";
			this.ConditionValueAppearance = column == null ? null : column.ValueBasedAppearance as ConditionValueAppearance;
			if (this.ConditionValueAppearance == null)
				this.ConditionValueAppearance = new ConditionValueAppearance();
			Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new System.Drawing.Point(8, 8) };
			Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new System.Drawing.Point(96, 8) };
			this.Controls.Add(ok);
			this.Controls.Add(cancel);
			this.AcceptButton = ok;
			this.CancelButton = cancel;
		}

		/// <summary>The conditions edited by the dialog.</summary>
		public ConditionValueAppearance ConditionValueAppearance { get; set; }
	}
}
