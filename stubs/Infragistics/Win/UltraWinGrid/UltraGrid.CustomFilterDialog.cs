// Stand-in for the vendor control library (not its code): the dialog the "(Custom)" item of a header's filter drop-down opens (the rest
// of the grid is in UltraGrid.cs). It offers an operator and an operand; OK filters the column by that one condition (an empty operand
// clears its filter), Cancel leaves the filter as it was.
using System;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private void ShowCustomFilterDialog(UltraGridColumn column, RowsCollection scope)
		{
			using (Form dialog = new Form { Text = "Custom Filter: " + column.Header.Caption, FormBorderStyle = FormBorderStyle.FixedDialog, ShowInTaskbar = false, StartPosition = FormStartPosition.CenterParent, ClientSize = new System.Drawing.Size(330, 76) })
			{
				ComboBox operators = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Left = 12, Top = 10, Width = 140 };
				operators.Items.AddRange(Enum.GetValues(typeof(FilterComparisionOperator)).Cast<object>().Where(o => (FilterComparisionOperator)o != FilterComparisionOperator.Custom).ToArray());
				operators.SelectedItem = FilterComparisionOperator.Equals;
				TextBox operand = new TextBox { Left = 160, Top = 10, Width = 158 };
				Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Left = 160, Top = 42, Width = 75 };
				Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Left = 243, Top = 42, Width = 75 };
				dialog.Controls.AddRange(new Control[] { operators, operand, ok, cancel });
				dialog.AcceptButton = ok;
				dialog.CancelButton = cancel;
				if (dialog.ShowDialog(this) == DialogResult.OK)
					this.ApplyColumnFilter(column, (FilterComparisionOperator)operators.SelectedItem, operand.Text.Length == 0 ? null : operand.Text, scope);
			}
		}
	}
}
