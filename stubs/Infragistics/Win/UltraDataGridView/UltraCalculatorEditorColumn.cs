// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a calculator editor.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors.UltraWinCalc;

namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells are edited in a calculator drop-down: a number is typed, or worked out in the calculator that its arrow (or F4) drops down, whose result goes in the cell.</summary>
	public class UltraCalculatorEditorColumn : UltraColumnBase
	{
		public UltraCalculatorEditorColumn()
			: base(new CalculatorCell())
		{
		}

		/// <summary>Shows its number beside a drop-down button; a click on the button edits the cell with its calculator dropped down.</summary>
		private sealed class CalculatorCell : DataGridViewTextBoxCell
		{
			public override Type EditType
			{
				get { return typeof(CalculatorEditingControl); }
			}

			/// <summary>The calculator drop-down takes the cell's number (the base cell would put its own text box in its place).</summary>
			public override void InitializeEditingControl(int rowIndex, object initialFormattedValue, DataGridViewCellStyle dataGridViewCellStyle)
			{
				((CalculatorEditingControl)this.DataGridView.EditingControl).Start(initialFormattedValue);
			}

			/// <summary>Text that is no number is refused: the cell keeps its value and the edit ends.</summary>
			public override object ParseFormattedValue(object formattedValue, DataGridViewCellStyle cellStyle, System.ComponentModel.TypeConverter formattedValueTypeConverter, System.ComponentModel.TypeConverter valueTypeConverter)
			{
				try
				{
					return base.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter);
				}
				catch (Exception)
				{
					return this.Value;
				}
			}

			protected override void Paint(Graphics graphics, Rectangle clipBounds, Rectangle cellBounds, int rowIndex, DataGridViewElementStates cellState, object value, object formattedValue, string errorText, DataGridViewCellStyle cellStyle, DataGridViewAdvancedBorderStyle advancedBorderStyle, DataGridViewPaintParts paintParts)
			{
				base.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts);
				ControlPaint.DrawComboButton(graphics, ItemComboCell.ButtonBounds(cellBounds), ButtonState.Normal);
			}

			protected override void OnMouseClick(DataGridViewCellMouseEventArgs e)
			{
				base.OnMouseClick(e);
				if (e.Button == MouseButtons.Left && ItemComboCell.ButtonBounds(new Rectangle(Point.Empty, this.Size)).Contains(e.Location) && (this.IsInEditMode || this.DataGridView.BeginEdit(false)))
					((CalculatorEditingControl)this.DataGridView.EditingControl).DropDown();
			}
		}

		/// <summary>The calculator drop-down in the cell being edited: its text is the cell's edited value.</summary>
		private sealed class CalculatorEditingControl : UltraCalculatorDropDown, IDataGridViewEditingControl
		{
			private bool starting;

			/// <summary>Shows the cell's number without marking the cell changed.</summary>
			public void Start(object text)
			{
				this.starting = true;
				this.Text = Convert.ToString(text);
				this.starting = false;
			}

			/// <summary>Drops the calculator down, as F4 does.</summary>
			public void DropDown()
			{
				this.OnKeyDown(new KeyEventArgs(Keys.F4));
			}

			public DataGridView EditingControlDataGridView { get; set; }
			public int EditingControlRowIndex { get; set; }
			public bool EditingControlValueChanged { get; set; }

			public object EditingControlFormattedValue
			{
				get { return this.Text; }
				set { this.Text = Convert.ToString(value); }
			}

			public Cursor EditingPanelCursor
			{
				get { return Cursors.Default; }
			}

			public bool RepositionEditingControlOnValueChange
			{
				get { return false; }
			}

			public object GetEditingControlFormattedValue(DataGridViewDataErrorContexts context)
			{
				return this.EditingControlFormattedValue;
			}

			public void ApplyCellStyleToEditingControl(DataGridViewCellStyle dataGridViewCellStyle)
			{
				this.Font = dataGridViewCellStyle.Font;
			}

			/// <summary>F4 and Alt+Down drop the calculator down; Left and Right move within the text.</summary>
			public bool EditingControlWantsInputKey(Keys keyData, bool dataGridViewWantsInputKey)
			{
				return keyData == Keys.F4 || keyData == (Keys.Alt | Keys.Down) || keyData == Keys.Left || keyData == Keys.Right;
			}

			/// <summary>The combo takes the focus, so that typing reaches it (Mono's grid focuses only its own text box).</summary>
			public void PrepareEditingControlForEdit(bool selectAll)
			{
				this.Focus();
				if (selectAll)
					this.SelectAll();
			}

			/// <summary>A number the user types or works out marks the cell changed.</summary>
			protected override void OnTextChanged(EventArgs e)
			{
				base.OnTextChanged(e);
				if (this.starting || this.EditingControlDataGridView == null)
					return;
				this.EditingControlValueChanged = true;
				this.EditingControlDataGridView.NotifyCurrentCellDirty(true);
			}
		}
	}
}
