// Stand-in for the vendor control library (not its code): cells of a column with a MaskInput, shown and edited through the mask (the rest of the grid is in UltraGrid.cs).
// A date shows in the mask's date format and is edited in the date editor with that mask (its calendar drops down); other values show
// put into the mask as MaskDisplayMode says and are edited in a masked edit, the cell taking the text as MaskDataMode says.
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.UltraWinMaskedEdit;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The text of a value of the masked column: a date in the mask's date format, else the value put into the mask as the display mode says.</summary>
		internal static string MaskedCellText(UltraGridColumn column, object value)
		{
			string dateFormat = value is DateTime ? DateMask.ToFormat(column.MaskInput) : null;
			if (dateFormat != null)
				return ((DateTime)value).ToString(dateFormat);
			List<string> places = UltraMaskedEdit.MaskPlaces(column.MaskInput);
			return InMaskMode(places, UltraMaskedEdit.Masked(places, '_', value), column.MaskDisplayMode);
		}

		/// <summary>The masked text with what the mode leaves out taken out: Raw keeps the filled places only, IncludeLiterals the literals too, IncludeBoth all (prompts too).</summary>
		private static string InMaskMode(List<string> places, string text, MaskMode mode)
		{
			System.Text.StringBuilder kept = new System.Text.StringBuilder();
			for (int i = 0; i < text.Length; i++)
			{
				bool literal = i < places.Count && places[i][0] == '\\';
				if (mode == MaskMode.IncludeBoth || (literal ? mode == MaskMode.IncludeLiterals : text[i] != '_'))
					kept.Append(text[i]);
			}
			return kept.ToString();
		}

		/// <summary>The edit control of a cell of a column with a MaskInput: the date editor with the mask for a date, else a masked edit; an edit goes into the cell.</summary>
		private Control MaskedCellEditor(UltraGridCell cell)
		{
			string mask = cell.Column.MaskInput;
			if (cell.Value is DateTime && DateMask.ToFormat(mask) != null)
			{
				Infragistics.Win.UltraWinEditors.UltraDateTimeEditor picker = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor { Value = (DateTime)cell.Value, MaskInput = mask };
				picker.ValueChanged += (s, e) =>
				{
					this.SetEditorValue(cell, picker.Value);
					this.RaiseCellChange(cell);
				};
				return picker;
			}
			UltraMaskedEdit box = new UltraMaskedEdit { BorderStyle = BorderStyle.FixedSingle, InputMask = mask, Value = cell.Value is DBNull ? null : cell.Value };
			box.ValueChanged += (s, e) =>
			{
				this.SetEditorValue(cell, box.Value is string ? InMaskMode(UltraMaskedEdit.MaskPlaces(mask), box.Text, cell.Column.MaskDataMode) : box.Value);
				this.RaiseCellChange(cell);
			};
			return box;
		}
	}
}
