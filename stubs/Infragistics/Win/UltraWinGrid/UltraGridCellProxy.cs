// Stand-in for the vendor control library (not its code): a control that shows and edits one cell of the row in a row edit template (a text box, or a list for a column with a value list: the cell's text when the template shows, written back to the cell when the template closes with its changes).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridCellProxy : System.Windows.Forms.Control
	{
		private Control editor = new TextBox { Dock = DockStyle.Fill };

		public UltraGridCellProxy()
		{
			this.Controls.Add(this.editor);
		}

		public string ColumnKey { get; set; }
		public bool UseGridAppearances { get; set; } = true;

		/// <summary>The cell of the row the template around the proxy shows (null when it shows none).</summary>
		internal UltraGridCell Cell
		{
			get
			{
				Control parent = this.Parent;
				while (parent != null && !(parent is UltraGridRowEditTemplate))
					parent = parent.Parent;
				UltraGridRowEditTemplate template = parent as UltraGridRowEditTemplate;
				if (template == null || template.Row == null || string.IsNullOrEmpty(this.ColumnKey) || !template.Row.Band.Columns.Exists(this.ColumnKey))
					return null;
				return template.Row.Cells[this.ColumnKey];
			}
		}

		/// <summary>Shows the cell's text; a column with a value list (e.g. an UltraDropDown) is edited in a list of its items' texts.</summary>
		internal void LoadFromCell()
		{
			UltraGridCell cell = this.Cell;
			IValueList values = cell == null ? null : cell.Column.ValueList;
			if (values != null && !(this.editor is ComboBox))
			{
				this.editor.Dispose();
				this.editor = new ComboBox { Dock = DockStyle.Fill };
				this.Controls.Add(this.editor);
			}
			if (values != null)
			{
				ComboBox list = (ComboBox)this.editor;
				list.Items.Clear();
				for (int i = 0; i < values.ItemCount; i++)
					list.Items.Add(values.GetText(i));
			}
			this.editor.Text = cell == null ? string.Empty : cell.Text;
		}

		/// <summary>Writes an edited text back to the cell, converted to the column's type.</summary>
		internal void SaveToCell()
		{
			UltraGridCell cell = this.Cell;
			if (cell == null || this.editor.Text == cell.Text)
				return;
			cell.Value = this.ConvertText(cell);
		}

		/// <summary>The value of the value list's item showing the text, else the text converted to the column's type.</summary>
		private object ConvertText(UltraGridCell cell)
		{
			int index = -1;
			object value = cell.Column.ValueList == null ? null : cell.Column.ValueList.GetValue(this.editor.Text, ref index);
			if (index >= 0)
				return value;
			Type type = cell.Column.DataType;
			return type == null || type == typeof(string) || type == typeof(object) ? this.editor.Text : TypeDescriptor.GetConverter(type).ConvertFromString(this.editor.Text);
		}

		/// <summary>Whether an edited text converts to the column's type; where it doesn't, the grid reports a data error (its own message unless its Error handler cancels).</summary>
		internal bool CanSaveToCell()
		{
			UltraGridCell cell = this.Cell;
			if (cell == null || this.editor.Text == cell.Text)
				return true;
			try
			{
				this.ConvertText(cell);
				return true;
			}
			catch (Exception exception)
			{
				if (!(exception is FormatException || exception is ArgumentException || exception.InnerException is FormatException || exception.InnerException is OverflowException))
					throw;
				if (cell.Row.Grid != null)
					cell.Row.Grid.OnDataError(exception);
				this.editor.Focus();
				return false;
			}
		}
	}
}
