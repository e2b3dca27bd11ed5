// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a color picker.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells show a swatch of their colour before its text; they are edited in a combo that drops down the named colours.</summary>
	public class UltraColorPickerColumn : UltraColumnBase
	{
		private readonly ValueList colors = new ValueList();

		public UltraColorPickerColumn()
			: base(new SwatchCell())
		{
			foreach (System.Drawing.KnownColor known in System.Enum.GetValues(typeof(System.Drawing.KnownColor)))
				if (!System.Drawing.Color.FromKnownColor(known).IsSystemColor)
					this.colors.ValueListItems.Add(System.Drawing.Color.FromKnownColor(known), known.ToString());
		}

		internal override IValueList ItemList
		{
			get { return this.colors; }
		}

		/// <summary>Edited as a font name cell is, in a combo of the column's colours that also takes typing.</summary>
		private sealed class SwatchCell : FontNameCell
		{
			public override System.Type EditType
			{
				get { return typeof(ColorEditingControl); }
			}

			/// <summary>The colour picked, or typed as a name (in any case) or as the "R, G, B" a cell shows, is taken; other text is refused: the cell keeps its value and the edit ends.</summary>
			public override object ParseFormattedValue(object formattedValue, System.Windows.Forms.DataGridViewCellStyle cellStyle, System.ComponentModel.TypeConverter formattedValueTypeConverter, System.ComponentModel.TypeConverter valueTypeConverter)
			{
				try
				{
					return new System.Drawing.ColorConverter().ConvertFromString(System.Convert.ToString(formattedValue));
				}
				catch (System.Exception)
				{
					return this.Value;
				}
			}

			protected override void Paint(System.Drawing.Graphics graphics, System.Drawing.Rectangle clipBounds, System.Drawing.Rectangle cellBounds, int rowIndex, System.Windows.Forms.DataGridViewElementStates cellState, object value, object formattedValue, string errorText, System.Windows.Forms.DataGridViewCellStyle cellStyle, System.Windows.Forms.DataGridViewAdvancedBorderStyle advancedBorderStyle, System.Windows.Forms.DataGridViewPaintParts paintParts)
			{
				cellStyle.Padding = new System.Windows.Forms.Padding(cellBounds.Height, 0, 0, 0);
				base.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts);
				if (!(value is System.Drawing.Color))
					return;
				System.Drawing.Rectangle swatch = new System.Drawing.Rectangle(cellBounds.X + 3, cellBounds.Y + 3, cellBounds.Height - 6, cellBounds.Height - 7);
				using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush((System.Drawing.Color)value))
					graphics.FillRectangle(brush, swatch);
				graphics.DrawRectangle(System.Drawing.Pens.Black, swatch);
			}
		}

		/// <summary>The combo of the cell being edited: its list shows each colour's swatch before its name.</summary>
		private sealed class ColorEditingControl : System.Windows.Forms.DataGridViewComboBoxEditingControl
		{
			public ColorEditingControl()
			{
				this.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
			}

			protected override void OnDrawItem(System.Windows.Forms.DrawItemEventArgs e)
			{
				e.DrawBackground();
				if (e.Index < 0)
					return;
				string name = (string)this.Items[e.Index];
				System.Drawing.Rectangle swatch = new System.Drawing.Rectangle(e.Bounds.X + 2, e.Bounds.Y + 2, 20, System.Math.Max(0, e.Bounds.Height - 4));
				using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush(System.Drawing.Color.FromName(name)))
					e.Graphics.FillRectangle(brush, swatch);
				e.Graphics.DrawRectangle(System.Drawing.SystemPens.ControlDark, swatch);
				System.Windows.Forms.TextRenderer.DrawText(e.Graphics, name, e.Font, new System.Drawing.Rectangle(swatch.Right + 4, e.Bounds.Y, System.Math.Max(0, e.Bounds.Right - swatch.Right - 4), e.Bounds.Height), e.ForeColor, System.Windows.Forms.TextFormatFlags.VerticalCenter);
			}
		}
	}
}
