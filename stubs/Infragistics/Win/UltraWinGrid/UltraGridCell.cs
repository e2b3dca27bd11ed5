// Stand-in for the vendor control library (not its code): a grid cell: its value is the column's field of the row's list object (an add-row cell's DBNull or default until set; shown through the column's value list); a value the field refuses raises the grid's Error event, one it takes (as the field's type) raises AfterCellUpdate.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridCell : Infragistics.Shared.ISelectableItem
	{
		private object unboundValue;

		internal UltraGridCell(UltraGridRow row, UltraGridColumn column)
		{
			this.Row = row;
			this.Column = column;
		}

		public UltraGridRow Row { get; private set; }

		/// <summary>The cell's element where the grid shows it (null when its row is not shown).</summary>
		public UIElement GetUIElement(RowScrollRegion rowScrollRegion, ColScrollRegion colScrollRegion)
		{
			UltraGrid grid = this.Row.Grid;
			System.Drawing.Rectangle? rect = grid == null ? null : grid.GetCellRect(this);
			if (rect == null)
				return null;
			return new CellUIElement(grid.DisplayLayout.UIElement, this) { Rect = rect.Value };
		}
		public UltraGridColumn Column { get; private set; }
		public Activation Activation { get; set; }

		public object Value
		{
			get
			{
				// An add-row cell of a bound column holds the column's DefaultCellValue, else DBNull, until set.
				if (this.Column.Property != null && this.unboundValue == null && UltraGrid.IsTemplateRow(this.Row))
					return this.Column.DefaultCellValue ?? System.DBNull.Value;
				if (this.Column.Property == null || this.Row.ListObject == null)
					return this.unboundValue;
				return this.Column.Property.GetValue(this.Row.ListObject);
			}
			set
			{
				if (this.Store(value) && this.Row.Grid != null)
					this.Row.Grid.OnAfterCellUpdate(new CellEventArgs(this));
			}
		}

		/// <summary>Writes the value without raising AfterCellUpdate (the grid's edit raises it once the row is initialized again); false when an Error handler cancelled a value the field refused.</summary>
		internal bool Store(object value)
		{
			if (!object.Equals(this.Value, value))
				UltraGridRow.FilterInputVersion++;
			if (this.Column.Property == null || this.Row.ListObject == null)
			{
				this.unboundValue = value;
				return true;
			}
			try
			{
				// A value of another type (a list item's data value) is written as the field's type: 6 to a text field writes "6".
				Type type = System.Nullable.GetUnderlyingType(this.Column.Property.PropertyType) ?? this.Column.Property.PropertyType;
				if (value is IConvertible && !(value is DBNull) && !type.IsInstanceOfType(value) && !type.IsEnum && typeof(IConvertible).IsAssignableFrom(type))
					value = Convert.ChangeType(value, type, System.Globalization.CultureInfo.CurrentCulture);
				this.Column.Property.SetValue(this.Row.ListObject, value);
			}
			catch (Exception exception)
			{
				ErrorEventArgs e = new ErrorEventArgs(exception) { ErrorType = ErrorType.Data };
				if (this.Row.Grid != null)
					this.Row.Grid.OnError(e);
				if (!e.Cancel)
					throw;
				return false;
			}
			return true;
		}

		/// <summary>The cell's text; the stand-in applies no input mask, so every mode gives the displayed text.</summary>
		public string GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode maskMode)
		{
			return this.Text;
		}

		/// <summary>The text being typed while the cell is in edit mode; else the display text of the column's value list item for the value (or of the item of its editor control: combo editor, option set), else the value as the column's Format makes it.</summary>
		public string Text
		{
			get
			{
				if (this.IsInEditMode && this.Row.Grid != null && this.Row.Grid.EditText != null)
					return this.Row.Grid.EditText;
				object value = this.Value;
				if (this.Column.ValueList != null)
				{
					int index = -1;
					string text = this.Column.ValueList.GetText(value, ref index);
					if (index >= 0)
						return text;
				}
				ValueListItemsCollection editorItems = this.Column.EditorComponentItems;
				if (editorItems != null)
					foreach (ValueListItem item in editorItems)
						if (object.Equals(item.DataValue, value))
							return item.DisplayText;
				return this.Column.GetCellText(this.Row, value);
			}
		}

		/// <summary>Whether this is the grid's active cell.</summary>
		public bool IsActiveCell
		{
			get { return this.Row.Grid.ActiveCell == this; }
		}

		/// <summary>Whether the cell, its row and its column allow edits, the bound field isn't read-only and the band (else the layout) doesn't turn updates off.</summary>
		public bool CanEnterEditMode
		{
			get
			{
				if (this.Activation != Activation.AllowEdit || this.Row.Activation != Activation.AllowEdit || this.Column.CellActivation != Activation.AllowEdit)
					return false;
				if (this.Column.Property != null && this.Column.Property.IsReadOnly)
					return false;
				UltraGridBand band = this.Row.Band;
				DefaultableBoolean allowUpdate = band.Override.AllowUpdate != DefaultableBoolean.Default || band.Layout == null ? band.Override.AllowUpdate : band.Layout.Override.AllowUpdate;
				return allowUpdate != DefaultableBoolean.False;
			}
		}

		public bool IsInEditMode { get; private set; }

		/// <summary>Puts the cell in edit mode: in a shown grid it gets its edit control, as a click gives it.</summary>
		public bool EnterEditMode()
		{
			if (!this.CanEnterEditMode)
				return false;
			if (this.Row.Grid != null && this.Row.Grid.BeginCellEdit(this, null))
				return true;
			this.IsInEditMode = true;
			return true;
		}

		/// <summary>Edit mode the grid starts itself (also for a filter row cell, whose activation doesn't apply).</summary>
		internal void EnterEditMode(bool byGrid)
		{
			this.IsInEditMode = true;
		}

		internal void ExitEditMode()
		{
			this.IsInEditMode = false;
		}

		/// <summary>Whether the grid's selection holds the cell.</summary>
		public bool Selected
		{
			get { return this.Row != null && this.Row.Grid != null && System.Linq.Enumerable.Contains(this.Row.Grid.Selected.Cells, this); }
		}

		/// <summary>Whether an appearance object of the cell's own exists.</summary>
		public bool HasAppearance
		{
			get { return this.appearance != null; }
		}

		bool Infragistics.Shared.ISelectableItem.IsDraggable { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsSelectable { get { return true; } }
		bool Infragistics.Shared.ISelectableItem.IsSelected { get { return this.Selected; } }
		bool Infragistics.Shared.ISelectableItem.IsTabStop { get { return true; } }

		/// <summary>A change of the cell's appearance redraws its grid.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.Appearance = new Appearance()); }
			set
			{
				this.appearance = value;
				if (value != null)
					value.Changed += (sender, e) => { if (this.Row.Grid != null) this.Row.Grid.Invalidate(); };
			}
		}
		private Appearance appearance;
		public bool Hidden { get; set; }
		public string ToolTipText { get; set; }

		public UltraGridBand Band
		{
			get { return this.Column.Band; }
		}

		public EmbeddableEditorBase EditorResolved
		{
			get { return this.Row.GetEditorResolved(this.Column); }
		}
	}
}
