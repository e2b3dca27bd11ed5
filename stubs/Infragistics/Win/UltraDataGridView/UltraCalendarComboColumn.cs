// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a calendar combo.
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;

namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells are edited in a calendar combo: a date is typed part by part or picked from its drop-down calendar.</summary>
	public class UltraCalendarComboColumn : UltraColumnBase
	{
		public UltraCalendarComboColumn()
			: base(new CalendarCell())
		{
		}

		internal sealed class CalendarCell : DataGridViewTextBoxCell
		{
			public override Type EditType
			{
				get { return typeof(CalendarEditingControl); }
			}

			/// <summary>The calendar combo takes the cell's date (the base cell would put its own text box in its place).</summary>
			public override void InitializeEditingControl(int rowIndex, object initialFormattedValue, DataGridViewCellStyle dataGridViewCellStyle)
			{
				((CalendarEditingControl)this.DataGridView.EditingControl).Start(this.GetValue(rowIndex));
			}

			/// <summary>An emptied date is stored as the cell's null (Mono's cell would read the empty text as DateTime.MinValue).</summary>
			public override object ParseFormattedValue(object formattedValue, DataGridViewCellStyle cellStyle, System.ComponentModel.TypeConverter formattedValueTypeConverter, System.ComponentModel.TypeConverter valueTypeConverter)
			{
				if (string.IsNullOrEmpty(formattedValue as string))
					return cellStyle.DataSourceNullValue;
				return base.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter);
			}
		}

		/// <summary>The calendar combo in the cell being edited: its date, as text, is the cell's edited value.</summary>
		private sealed class CalendarEditingControl : UltraCalendarCombo, IDataGridViewEditingControl
		{
			private bool starting;

			/// <summary>Shows the cell's date (empty while it has none, a date typed or picked then starting from today) without marking the cell changed.</summary>
			public void Start(object value)
			{
				this.starting = true;
				if (value == null || value is DBNull)
					this.Value = DateTime.Today;
				this.Value = value;
				this.starting = false;
			}

			public DataGridView EditingControlDataGridView { get; set; }
			public int EditingControlRowIndex { get; set; }
			public bool EditingControlValueChanged { get; set; }

			public object EditingControlFormattedValue
			{
				get { return Convert.ToString(this.Value); }
				set
				{
					if (!object.Equals(value, this.EditingControlFormattedValue))
						this.Value = string.IsNullOrEmpty(Convert.ToString(value)) ? null : (object)Convert.ToDateTime(value);
				}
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

			/// <summary>The arrow keys move between and change the date's parts.</summary>
			public bool EditingControlWantsInputKey(Keys keyData, bool dataGridViewWantsInputKey)
			{
				return keyData == Keys.Left || keyData == Keys.Right || keyData == Keys.Up || keyData == Keys.Down;
			}

			/// <summary>The combo takes the focus, so that the keys reach its date's parts (Mono's grid focuses only its own text box).</summary>
			public void PrepareEditingControlForEdit(bool selectAll)
			{
				this.Focus();
			}

			/// <summary>A date the user types or picks marks the cell changed.</summary>
			protected override void OnValueChanged(EventArgs eventargs)
			{
				base.OnValueChanged(eventargs);
				if (this.starting || this.EditingControlDataGridView == null)
					return;
				this.EditingControlValueChanged = true;
				this.EditingControlDataGridView.NotifyCurrentCellDirty(true);
			}
		}
	}
}
