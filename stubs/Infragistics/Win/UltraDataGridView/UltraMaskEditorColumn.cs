// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a masked editor.
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinMaskedEdit;

namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells are edited in a masked edit of the MaskInput, which refuses the characters that the mask doesn't take.</summary>
	public class UltraMaskEditorColumn : UltraColumnBase
	{
		public string MaskInput { get; set; }

		public UltraMaskEditorColumn()
			: base(new MaskCell())
		{
		}

		private sealed class MaskCell : DataGridViewTextBoxCell
		{
			public override Type EditType
			{
				get { return typeof(MaskEditingControl); }
			}

			/// <summary>The masked edit takes the column's mask and the cell's value (the base cell would put its own text box in its place).</summary>
			public override void InitializeEditingControl(int rowIndex, object initialFormattedValue, DataGridViewCellStyle dataGridViewCellStyle)
			{
				MaskEditingControl editor = (MaskEditingControl)this.DataGridView.EditingControl;
				editor.InputMask = ((UltraMaskEditorColumn)this.OwningColumn).MaskInput;
				editor.Start(this.GetValue(rowIndex));
			}

			/// <summary>Text that doesn't read as the cell's type (a mask left unfilled) is refused: the cell keeps its value and the edit ends.</summary>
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
		}

		/// <summary>The masked edit in the cell being edited: its value, as text, is the cell's edited value.</summary>
		private sealed class MaskEditingControl : UltraMaskedEdit, IDataGridViewEditingControl
		{
			private bool starting;

			/// <summary>Shows the cell's value (a prompt-only mask while it has none) without marking the cell changed.</summary>
			public void Start(object value)
			{
				this.starting = true;
				this.Value = null;
				this.Value = value is DBNull ? null : value;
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
						this.Text = Convert.ToString(value);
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
				this.BackColor = dataGridViewCellStyle.BackColor;
				this.ForeColor = dataGridViewCellStyle.ForeColor;
			}

			/// <summary>Left and Right move within the text until its ends; Up and Down move to other rows.</summary>
			public bool EditingControlWantsInputKey(Keys keyData, bool dataGridViewWantsInputKey)
			{
				return keyData == Keys.Left ? this.SelectionStart > 0 : keyData == Keys.Right ? this.SelectionStart < this.TextLength : keyData != Keys.Up && keyData != Keys.Down;
			}

			/// <summary>The masked edit takes the focus, so that typing reaches it (Mono's grid focuses only its own text box).</summary>
			public void PrepareEditingControlForEdit(bool selectAll)
			{
				this.Focus();
				if (selectAll)
					this.SelectAll();
				else
					this.SelectionStart = this.TextLength;
			}

			/// <summary>A value the user enters marks the cell changed.</summary>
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
