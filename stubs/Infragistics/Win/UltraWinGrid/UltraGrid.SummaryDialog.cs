// Stand-in for the vendor control library (not its code): the summary dialog a header's summary button opens (the rest of the grid
// is in UltraGrid.cs). It lists a check box per summary type the column's AllowRowSummaries allows (True and SingleSummary: every
// type; BasedOnDataType and SingleSummaryBasedOnDataType: those that fit the data type, Sum and Average for numbers only), checked
// where the band has that summary of the column; under the SingleSummary choices only one is checked and checking one clears the
// others. OK adds the checked ones, removes the unchecked ones (with one kept, also the column's summaries of types not listed) and
// raises AfterSummaryDialog.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private void ShowSummaryDialog(UltraGridColumn column)
		{
			Type type = System.Nullable.GetUnderlyingType(column.DataType ?? typeof(string)) ?? column.DataType ?? typeof(string);
			bool numeric = type.IsPrimitive && type != typeof(bool) && type != typeof(char) || type == typeof(decimal);
			AllowRowSummaries allow = this.RowSummariesAllowed(column);
			bool single = allow == AllowRowSummaries.SingleSummary || allow == AllowRowSummaries.SingleSummaryBasedOnDataType;
			bool byDataType = allow == AllowRowSummaries.BasedOnDataType || allow == AllowRowSummaries.SingleSummaryBasedOnDataType;
			List<SummaryType> types = numeric || !byDataType ? new List<SummaryType> { SummaryType.Average, SummaryType.Count, SummaryType.Maximum, SummaryType.Minimum, SummaryType.Sum }
				: new List<SummaryType> { SummaryType.Count, SummaryType.Maximum, SummaryType.Minimum };
			bool changed = false;
			using (Form dialog = new Form { Text = "Select Summaries", FormBorderStyle = FormBorderStyle.FixedDialog, ShowInTaskbar = false, StartPosition = FormStartPosition.CenterParent, ClientSize = new System.Drawing.Size(220, 40 + 24 * types.Count) })
			{
				List<CheckBox> boxes = new List<CheckBox>();
				foreach (SummaryType summaryType in types)
				{
					CheckBox box = new CheckBox { Text = summaryType.ToString(), Tag = summaryType, Left = 12, Top = 8 + 24 * boxes.Count, Width = 190 };
					if (single)
						box.CheckedChanged += (sender, e) =>
						{
							if (((CheckBox)sender).Checked)
								boxes.Where(other => other != sender).ToList().ForEach(other => other.Checked = false);
						};
					box.Checked = column.Band.Summaries.Any(s => s.SourceColumn == column && s.SummaryType == summaryType);
					boxes.Add(box);
					dialog.Controls.Add(box);
				}
				Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Left = 50, Top = dialog.ClientSize.Height - 30, Width = 75 };
				Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Left = 135, Top = ok.Top, Width = 75 };
				dialog.Controls.AddRange(new Control[] { ok, cancel });
				dialog.AcceptButton = ok;
				dialog.CancelButton = cancel;
				if (dialog.ShowDialog(this) != DialogResult.OK)
					return;
				foreach (CheckBox box in boxes)
				{
					List<SummarySettings> existing = column.Band.Summaries.Where(s => s.SourceColumn == column && s.SummaryType == (SummaryType)box.Tag).ToList();
					if (box.Checked && existing.Count == 0)
						column.Band.Summaries.Add((SummaryType)box.Tag, column, SummaryPosition.UseSummaryPositionColumn);
					else if (!box.Checked && existing.Count > 0)
						existing.ForEach(column.Band.Summaries.Remove);
					else
						continue;
					changed = true;
				}
				// One summary kept: the column's summaries of the types its data type leaves out of the dialog go too.
				List<SummarySettings> others = column.Band.Summaries.Where(s => s.SourceColumn == column && !types.Contains(s.SummaryType) && s.SummaryType != SummaryType.Formula && s.SummaryType != SummaryType.Custom).ToList();
				if (single && boxes.Any(box => box.Checked) && others.Count > 0)
				{
					others.ForEach(column.Band.Summaries.Remove);
					changed = true;
				}
			}
			if (this.AfterSummaryDialog != null)
				this.AfterSummaryDialog(this, new AfterSummaryDialogEventArgs { Column = column, SummariesChanged = changed });
			this.Invalidate();
		}
	}
}
