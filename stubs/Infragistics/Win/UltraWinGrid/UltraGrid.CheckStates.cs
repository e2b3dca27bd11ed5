// Stand-in for the vendor control library (not its code): the check states of check box cells (the rest of the grid is in
// UltraGrid.cs). A cell's value passes its editor's DataFilter (owner to editor) where it has one; a CheckState is itself, true is
// checked, and no value is indeterminate in a tri-state column. A click steps a tri-state cell from unchecked to checked to
// indeterminate, and the new state goes back through the DataFilter (editor to owner) before it is written.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The check state a check box cell shows.</summary>
		internal CheckState CellCheckState(UltraGridCell cell)
		{
			object value = cell.Value;
			ConvertByDataFilter(cell.Column.EditorResolved.DataFilter, ConversionDirection.OwnerToEditor, ref value);
			if (value is CheckState)
				return (CheckState)value;
			bool check;
			if (value is bool || (value is string && bool.TryParse((string)value, out check)))
				return Convert.ToBoolean(value) ? CheckState.Checked : CheckState.Unchecked;
			return cell.Column.Style == ColumnStyle.TriStateCheckBox && (value == null || value is DBNull) ? CheckState.Indeterminate : CheckState.Unchecked;
		}

		/// <summary>The value a click writes to a check box cell: the next state, through the editor's DataFilter (no value for indeterminate, else true or false).</summary>
		private object NextCheckValue(UltraGridCell cell)
		{
			CheckState state = this.CellCheckState(cell);
			bool triState = cell.Column.Style == ColumnStyle.TriStateCheckBox;
			CheckState next = state == CheckState.Unchecked ? CheckState.Checked : state == CheckState.Checked && triState ? CheckState.Indeterminate : CheckState.Unchecked;
			object value = next;
			if (ConvertByDataFilter(cell.Column.EditorResolved.DataFilter, ConversionDirection.EditorToOwner, ref value))
				return value;
			return next == CheckState.Indeterminate ? (object)DBNull.Value : next == CheckState.Checked;
		}

		/// <summary>Converts the value by the editor's data filter (if any) in the direction; true where the filter handled it.</summary>
		internal static bool ConvertByDataFilter(IEditorDataFilter filter, ConversionDirection direction, ref object value)
		{
			if (filter == null)
				return false;
			EditorDataFilterConvertArgs args = new EditorDataFilterConvertArgs { Direction = direction, Value = value };
			object converted = filter.Convert(args);
			if (args.Handled)
				value = converted;
			return args.Handled;
		}

		/// <summary>A flat check box in the state: an indeterminate box holds a grey square.</summary>
		private static void DrawCheckState(Graphics graphics, Rectangle box, CheckState state)
		{
			ControlPaint.DrawCheckBox(graphics, box, ButtonState.Flat | (state == CheckState.Checked ? ButtonState.Checked : ButtonState.Normal));
			if (state == CheckState.Indeterminate)
				graphics.FillRectangle(SystemBrushes.ControlDark, Rectangle.Inflate(box, -3, -3));
		}
	}
}
