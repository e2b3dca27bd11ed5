// Stand-in for the vendor control library (not its code): a column's settings with the column set's or the built-in value where the column leaves one unset.
using System.Drawing;

namespace Infragistics.Win.UltraWinTree
{
	internal class ColumnSettingsResolved
	{
		private readonly UltraTreeNodeColumn column;

		internal ColumnSettingsResolved(UltraTreeNodeColumn column)
		{
			this.column = column;
		}

		public bool Visible
		{
			get { return this.column.Visible && !this.column.Hidden; }
		}

		/// <summary>The column's position, else the column set's (Default means beside nothing: Left).</summary>
		public NodeLayoutLabelPosition LabelPosition
		{
			get
			{
				if (this.column.LabelPosition != NodeLayoutLabelPosition.Default)
					return this.column.LabelPosition;
				UltraTreeColumnSet columnSet = this.column.ColumnSet;
				return columnSet != null ? columnSet.SettingsResolved.LabelPosition : NodeLayoutLabelPosition.Left;
			}
		}

		public bool LabelVisible
		{
			get { return this.LabelPosition != NodeLayoutLabelPosition.None; }
		}

		public bool CellVisible
		{
			get { return this.LabelPosition != NodeLayoutLabelPosition.LabelOnly; }
		}

		public Size MinimumCellSize
		{
			get { return this.column.LayoutInfo.MinimumCellSize; }
		}

		public Size MinimumLabelSize
		{
			get { return this.column.LayoutInfo.MinimumLabelSize; }
		}

		public Size PreferredCellSize
		{
			get { return this.column.LayoutInfo.PreferredCellSize; }
		}

		public Size PreferredLabelSize
		{
			get { return this.column.LayoutInfo.PreferredLabelSize; }
		}

		public bool AllowSorting
		{
			get { return this.column.AllowSorting == DefaultableBoolean.True; }
		}

		public bool HeaderWrapText
		{
			get { return this.column.HeaderWrapText == DefaultableBoolean.True; }
		}

		public HeaderStyle HeaderStyle
		{
			get { return this.column.HeaderStyle; }
		}

		public UIElementBorderStyle BorderStyleCell
		{
			get { return this.column.BorderStyleCell; }
		}

		public UIElementBorderStyle BorderStyleColumnHeader
		{
			get { return this.column.BorderStyleColumnHeader; }
		}

		public Size ColumnHeaderImageSize
		{
			get { return this.column.ColumnHeaderImageSize.IsEmpty ? ColumnSettingsUltimateDefaults.ColumnHeaderImageSize : this.column.ColumnHeaderImageSize; }
		}

		/// <summary>The header text, else the key (never null).</summary>
		public string Text
		{
			get { return !string.IsNullOrEmpty(this.column.Text) ? this.column.Text : this.column.Key ?? string.Empty; }
		}

		/// <summary>No appearances in the stand-in: nothing is resolved.</summary>
		public void ResolveCellAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
		}

		public void ResolveColumnHeaderAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
		}
	}
}
