// Stand-in for the vendor control library (not its code): the base of the data grid view columns that show an editor of the library; keeps its look settings.
using System.Windows.Forms;

namespace Infragistics.Win.UltraDataGridView
{
	public abstract class UltraColumnBase : DataGridViewColumn
	{
		private Appearance cellAppearance;

		/// <summary>The stand-in's cells show their value as text.</summary>
		protected UltraColumnBase()
			: this(new DataGridViewTextBoxCell())
		{
		}

		/// <summary>The column does not size itself to its cells: Mono's grid sizes a column added to a bound grid before its rows have cells for it, which fails.</summary>
		protected UltraColumnBase(DataGridViewCell cellTemplate)
			: base(cellTemplate)
		{
			this.AutoSizeMode = DataGridViewAutoSizeColumnMode.None;
		}

		/// <summary>The items whose texts the cells show in place of their values (none: the cells show their values).</summary>
		internal virtual IValueList ItemList
		{
			get { return null; }
		}

		public UIElementButtonStyle ButtonStyle { get; set; }
		public bool FlatMode { get; set; }
		public bool SupportsThemes { get; set; }

		/// <summary>The cells' look: its back and fore colours are the colours of the column's cells (the grid's own while unset).</summary>
		public Appearance CellAppearance
		{
			get
			{
				if (this.cellAppearance == null)
					this.CellAppearance = new Appearance();
				return this.cellAppearance;
			}
			set
			{
				this.cellAppearance = value ?? new Appearance();
				this.cellAppearance.Changed += (sender, e) => this.ApplyCellAppearance();
				this.ApplyCellAppearance();
			}
		}

		private void ApplyCellAppearance()
		{
			this.DefaultCellStyle.BackColor = this.cellAppearance.BackColor;
			this.DefaultCellStyle.ForeColor = this.cellAppearance.ForeColor;
			if (this.DataGridView != null)
				this.DataGridView.InvalidateColumn(this.Index);
		}
	}
}
